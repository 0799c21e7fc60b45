''' <summary>
''' Holds program-wide values as public module fields that any code can read or overwrite; nothing
''' here sets their starting values or resets them.
''' </summary>
Module AppState
    Public LastSetting As String
    Public LastSettingValue As String
    Public LastIndex As Integer

    Public LastName As String
    Public LastPath As String
    Public LastVersion As String
    Public LastTag As String
    Public LastFolder As String
    Public LastUrl As String
    Public LastFile As String
    Public LastStatus As String
    Public LastImage As Image
    Public LastNote As String

End Module
