Module mdlFunctions

End Module
