''' <summary>
''' The candidate's language; the values are the texp_clng_id_Languages ids of the exam database.
''' </summary>
Public Enum Language
    Arabic = 1
    English = 2
End Enum

Public Enum Level
    Beginner = 1
    Advanced = 2
End Enum

''' <summary>
''' The typing exams, by their EXAM_ID.
''' </summary>
Public Enum Exams
    GeneralTyping = 6
    AdvancedTyping = 14
End Enum
