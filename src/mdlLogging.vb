' Records error text in a Log.txt file beside the executable or as a database row.
' ExceptionHandler writes the file, and only if that write fails does LogError store a message
' about the failure; LogError catches its own errors, so neither path throws to its caller.
Imports System.IO

Module mdlLogging
    Dim strCnn = System.Configuration.ConfigurationManager.AppSettings.Item("ConnectionString")
    Public Sub LogError(ByVal strDescription As String)
        Dim blnAdded As Boolean
        Dim objExTrans As New ValtatiaAsset.DeklaritTransaction
        Dim dsErrorLogging As New ValtatiaAsset.xErrorLoggingDataSet
        Dim adpErrorLogging As New ValtatiaAsset.xErrorLoggingDataAdapter
        Try
            ' The row holds the description, the current time and gUserID, and the adapter writes
            ' it before the commit.
            dsErrorLogging.xErrorLogging.AddxErrorLoggingRow(strDescription, Now, gUserID)
            adpErrorLogging.Update(dsErrorLogging)

            objExTrans.Commit()
            blnAdded = True
        Catch ex As Exception
            blnAdded = False
        Finally
            dsErrorLogging.Dispose()
            objExTrans.Dispose()
        End Try
    End Sub

    Public Sub ExceptionHandler(ByVal strDescription As String)
        WriteLogFile(strDescription)
    End Sub

    Private Sub WriteLogFile(ByVal strDescription As String)
        Try
            Dim FilePath As String = Application.StartupPath & "\Log.txt"
            ' Append mode keeps earlier entries and creates the file if it is missing.
            Using objWriter As New StreamWriter(FilePath, True)
                objWriter.WriteLine("Logged - " & Now)
                objWriter.WriteLine("")
                objWriter.WriteLine(strDescription)
                objWriter.WriteLine("--------------------------------------------")
                objWriter.Close()
            End Using
        Catch ex As Exception
            LogError("mdlLogging - WriteLogFile:" & ex.Message)
        End Try
    End Sub
End Module
