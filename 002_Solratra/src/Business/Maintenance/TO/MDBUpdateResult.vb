Namespace Business.Maintenance.[TO]
    ''' <summary>MDB更新の状態</summary>
    Public Enum MDBUpdateState
        ''' <summary>実行済みの更新と突き合わせ中</summary>
        Compare
        ''' <summary>更新ファイルを読込み中</summary>
        Download
        ''' <summary>更新を実行中</summary>
        Execute
        ''' <summary>更新が完了した</summary>
        Complete
        ''' <summary>実行する更新がない</summary>
        Cancel
        ''' <summary>更新に失敗した</summary>
        Failure
    End Enum

    ''' <summary>
    ''' MDB更新の結果。更新を行うスレッドが書き換え、画面のスレッドが読む。
    ''' </summary>
    Public Class MDBUpdateResult

        ''' <summary>
        ''' Starts at Compare, the first enum value, until UpdateMDB moves it to Download.
        ''' </summary>
        Private state As MDBUpdateState = MDBUpdateState.Compare
        ''' <summary>
        ''' SQL run so far in the current UpdateMDB call; reset to 0 at the start of each run.
        ''' </summary>
        Private completeSqlCount As Integer
        ''' <summary>
        ''' Number of pending SQL found in the current run; stays 0 when the run ends at Cancel.
        ''' </summary>
        Private executableSqlCount As Integer

        Public Function GetUpdateState() As MDBUpdateState
            Return state
        End Function

        ''' <summary>
        ''' The fields have no locking, so a reading thread may see the state and the counts from
        ''' slightly different moments.
        ''' </summary>
        Public Sub SetUpdateState(ByVal state As MDBUpdateState)
            Me.state = state
        End Sub

        ''' <summary>実行済みのSQLの数</summary>
        Public Function GetCompleteSqlCount() As Integer
            Return completeSqlCount
        End Function

        Public Sub SetCompleteSqlCount(ByVal count As Integer)
            completeSqlCount = count
        End Sub

        ''' <summary>実行するSQLの数</summary>
        Public Function GetExecutableSqlCount() As Integer
            Return executableSqlCount
        End Function

        Public Sub SetExecutableSqlCount(ByVal count As Integer)
            executableSqlCount = count
        End Sub

    End Class
End Namespace
