Module GlobalMethods

End Module
