''' <summary>
''' Shared by all forms; each stays Nothing until something assigns it.
''' </summary>
Module Variables
    Public VIN As String
    Public UTIS As String
    Public PTIS As String

    Public WO As String
    Public KILO As String
End Module
