Public Class Chech4Update


    ''' <summary>
    ''' Runs once, on first use of the class; each field sends its own request.
    ''' </summary>
    Public Shared Product_Name As String = GetJson(GetResponse(Apis.update))("name")
    Public Shared Product_Version As String = GetJson(GetResponse(Apis.update))("version")
    Public Shared Release_Date As Date = GetJson(GetResponse(Apis.update))("date")
    Public Shared Download_URL As New List(Of String)
    Public Shared ChangeLogs As New List(Of String)


    Shared Sub New()
        Dim document As JObject = GetJson(GetResponse(Apis.update))
        For Each url As JToken In If(document("download"), New JArray())
            Download_URL.Add(url.ToString())
        Next
        For Each change As JToken In If(document("changelog"), New JArray())
            ChangeLogs.Add(change.ToString())
        Next
    End Sub

    ''' <summary>
    ''' The document at the address, or an empty text when it cannot be fetched.
    ''' </summary>
    Friend Shared Function GetResponse(address As String) As String
        Try
            Using client As New Net.WebClient()
                Return client.DownloadString(address)
            End Using
        Catch ex As Net.WebException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The update document: name, version, date, and the lists download and changelog. An empty
    ''' text gives an empty document.
    ''' </summary>
    Friend Shared Function GetJson(json As String) As Object
        Return If(String.IsNullOrEmpty(json), New JObject(), JObject.Parse(json))
    End Function

    ''' <summary>
    ''' Records the check; when the server's release is newer than this program's, asks whether to
    ''' download it, and Yes opens the first download address.
    ''' </summary>
    Public Shared Sub Check()
        ProgramSettings.LastCheck4Update = Now
        If Release_Date <= ProgramSettings.ReleaseDate Then Return
        Using window As New frmCheck4Update()
            window.lblBody.Text = Product_Name & " " & Product_Version & vbNewLine & vbNewLine & String.Join(vbNewLine, ChangeLogs)
            window.btnYes.DialogResult = DialogResult.Yes
            window.btnNo.DialogResult = DialogResult.No
            If window.ShowDialog() = DialogResult.Yes Then Process.Start(Download_URL(0))
        End Using
    End Sub

End Class
