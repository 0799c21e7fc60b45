' Builds an event body by hand as brace-delimited text holding the user ID, the event name and
' each property, then uploads it to an address formatted from two resolved identifiers. UserId and
' AppVersion are set when the module first initializes: the ID comes from the saved setting or a
' new GUID, and the version is downloaded once. Upload failures are only written to the console.
Imports System.Net
Imports System.Text

Module AnalyticsReporter
    Private ReadOnly GoogleSheetId As String = StringResolver.GetString(1216404235)
    Private ReadOnly ScriptId As String = StringResolver.GetString(1216404246)

    Public UserId As String = GenerateUserId()
    Private AppVersion As String = GetAppVersion()

    Public Sub SendEvent(ByVal eventName As String, ByVal properties As Dictionary(Of String, String))
        Dim id As String = String.Format(StringResolver.GetString(1216404283), ScriptId, GoogleSheetId)
        ' A Nothing properties argument throws here, before any request is made.
        Dim dictionary As New Dictionary(Of String, String)(properties)
        Dim stringBuilder As New StringBuilder()
        stringBuilder.Append("{"c)
        stringBuilder.AppendFormat(StringResolver.GetString(1216404111), UserId)
        stringBuilder.Append(StringResolver.GetString(1216404137))
        stringBuilder.AppendFormat(StringResolver.GetString(1216404154), eventName)
        stringBuilder.Append(StringResolver.GetString(1216404161))
        Dim list As New List(Of String)()
        For Each item As KeyValuePair(Of String, String) In dictionary
            list.Add(String.Format(StringResolver.GetString(1216404179), item.Key, item.Value))
        Next
        ' With no properties, the joined part is empty, so only the fixed pieces surround it.
        stringBuilder.Append(String.Join(StringResolver.GetString(1216404196), list))
        stringBuilder.Append(StringResolver.GetString(1216404220))
        Using webClient As New WebClient()
            webClient.Headers(HttpRequestHeader.ContentType) = StringResolver.GetString(1216403977)
            Try
                webClient.UploadString(id, StringResolver.GetString(1216403998), stringBuilder.ToString())
            Catch ex As Exception
                Console.WriteLine(StringResolver.GetString(1216404011) & ex.Message)
            End Try
        End Using
    End Sub

    Private Function GenerateUserId() As String
        ' In VB, = Nothing on a String is also true for an empty string, and the new GUID is not
        ' saved back to settings.
        If My.Settings.AnalyticsUser = Nothing Then
            Return Guid.NewGuid().ToString()
        End If
        Return My.Settings.AnalyticsUser
    End Function

    Private Function GetAppVersion() As String
        Try
            Using wc As New WebClient
                Return wc.DownloadString(StringResolver.GetString(1216404040))
            End Using
        Catch
            Return String.Empty
        End Try
    End Function
End Module
