Namespace Global.ArcGis_Pro_Connect.HttpUtils
    ''' <summary>
    ''' Makes one HTTP request and gives back the response text.
    ''' </summary>
    Public Class EasyHttp
        Public Enum HTTPMethod
            POST
        End Enum

        ''' <summary>
        ''' The body goes as form data unless contentType names another type. A failed request
        ''' throws.
        ''' </summary>
        Public Shared Function Send(ByVal url As String, ByVal body As String, ByVal method As HTTPMethod, ByVal contentType As String) As String
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            request.Method = method.ToString()
            request.ContentType = If(contentType = "", "application/x-www-form-urlencoded", contentType)
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)
            Using requestStream As System.IO.Stream = request.GetRequestStream()
                requestStream.Write(bytes, 0, bytes.Length)
            End Using
            Using response As System.Net.WebResponse = request.GetResponse(), reader As New System.IO.StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        End Function
    End Class
End Namespace
