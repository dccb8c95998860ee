Imports System.Net
Module ConnectionAvailable


    Public Function IsConnectionAvailable() As Boolean


        ' Uses an HTTP request to check if content can be loaded.

        '   Params: None

        ' Returns:
        'True or False

        'Writes To Log:
        'None


        ' Creates a new web request object for the URL of the requested resource.

        Dim request As WebRequest = WebRequest.Create(New Uri("https://www.vendor.example/"))
        ' Error status codes also throw, so any non-success response returns False.
        Try
            ' Uses GET To retrieve data from the web server.
            request.GetResponse().Close()

            Return True

        Catch ex As Exception

            request = Nothing
            Return False

        End Try
    End Function

End Module
