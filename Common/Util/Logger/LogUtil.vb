Imports System.IO
Imports Util.Info

Namespace Util.Logger
    ''' <summary>
    ''' 例外のログ出力(ApplicationInfo のログフォルダの Kaigo_L.log に追記)
    ''' </summary>
    Public Class LogUtil

        ''' <summary>
        ''' Shared lock, so calls from any thread append whole entries to the one log file one at a
        ''' time.
        ''' </summary>
        Private Shared ReadOnly lockObject As New Object()

        Public Shared Sub WriteLog(ByVal ex As Exception)
            WriteLog(ex, Nothing)
        End Sub

        ''' <summary>
        ''' Reads the log folder before taking the lock, then creates the folder if it is missing
        ''' and appends a timestamped line with the exception text, plus an indented line for info
        ''' only when info is given.
        ''' </summary>
        Public Shared Sub WriteLog(ByVal ex As Exception, ByVal info As Object)
            Dim logDirectory As String = ApplicationInfo.GetInstance().GetLogDirectory()
            SyncLock lockObject
                Directory.CreateDirectory(logDirectory)
                Using writer As New StreamWriter(Path.Combine(logDirectory, "Kaigo_L.log"), True)
                    writer.WriteLine("[{0:yyyy/MM/dd HH:mm:ss}] {1}", DateTime.Now, ex)
                    If info IsNot Nothing Then
                        writer.WriteLine("  {0}", info)
                    End If
                End Using
            End SyncLock
        End Sub

    End Class
End Namespace
