Public Class Chech4Update


    ''' <summary>
    ''' Runs once, on first use of the class; each field sends its own request.
    ''' </summary>
    Public Shared Product_Name As String = GetJIOSON(GetResponse(Apis.update))
    Public Shared Product_Version As String = GetJIOSON(GetResponse(Apis.update))
    Public Shared Release_Date As Date = GetJIOSON(GetResponse(Apis.update))
    Public Shared Download_URL As New List(Of String)
    Public Shared ChangeLogs As New List(Of String)


    Public Shared Sub Check()

    End Sub

End Class
