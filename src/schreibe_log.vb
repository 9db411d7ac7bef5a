''' <summary>
''' Appends messages to a log file named MESO.log in the application's startup folder and deletes
''' it; both methods discard any exception and always return True.
''' </summary>
Public Class schreibe_log

    Function LogMessage(ByVal Message As String)
        Dim Writer As System.IO.StreamWriter
        Dim MyLogFile As String = Application.StartupPath & "\" & "MESO.log"
        Try
            ' AppendText creates the file if it does not exist, so the first message after a
            ' delete starts a new log.
            Writer = System.IO.File.AppendText(MyLogFile)
            Writer.WriteLine(Message)
            Writer.Close()
        Catch ex As Exception
            
        End Try
        Return True
    End Function

    Function log_loeschen()
        Dim MyLogFile As String = Application.StartupPath & "\" & "MESO.log"

        Try
            My.Computer.FileSystem.DeleteFile(MyLogFile)
        Catch ex As Exception
        End Try

        Return True

    End Function

End Class
