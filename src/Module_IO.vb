' Small text I/O helpers: one reads a whole log file to test for a substring, one writes a
' resource's dictionary to its config file as key=value lines, and one fetches a URL's response
' body as a string. Each call opens and releases its own streams, and no state is shared between
' them.
Imports System.IO
Imports System.Net

Module Module_IO
#Region "CheckContainingString"
    Public Function CheckContainingString(ByVal logFile As String, ByVal str As String) As Boolean
        ' FileShare.ReadWrite lets the log be read while another process still has it open for
        ' writing.
        Dim stream1 As New FileStream(logFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim reader As New StreamReader(stream1)
        Dim allText As String = reader.ReadToEnd()
        reader.Dispose()
        Return allText.Contains(str)
    End Function
#End Region
#Region "ConfigFile_Write"
    Public Sub ConfigFile_Write(resource As Resources)
        Dim writer As Object = Nothing

        Try
            writer = New StreamWriter(resource.FileConfig)


            If File.Exists(resource.FileConfig) = False Then
                File.Create(resource.FileConfig, 1, FileOptions.Asynchronous)
            End If


            For Each var In resource.Dictionary()

                ' Each entry becomes one line; for example, key Port with value 80 is written as
                ' Port=80.
                writer.WriteLine(var.Key & "=" & var.Value)
            Next

            writer.Dispose()

        Catch ex As Exception
            If writer IsNot Nothing Then
                writer.Dispose()
            End If
        End Try
    End Sub
#End Region
#Region "DownloadString_Get"
    Function DownloadString_Get(downloadURL As String) As String
        Dim Client As WebRequest = System.Net.WebRequest.Create(downloadURL)
        ' Using disposes both the reader and the response, even when ReadToEnd throws.
        Using Response As WebResponse = Client.GetResponse, reader As New System.IO.StreamReader(Response.GetResponseStream)
            Return reader.ReadToEnd
        End Using
    End Function
#End Region

End Module
