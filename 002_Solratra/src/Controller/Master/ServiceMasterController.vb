Imports DAO

Namespace Controller.Master
    ''' <summary>
    ''' 単位数マスタ(正規と試用版)。試用版を有効にすると正規の介護サービスの単位数を控えに移して試用版を使い、
    ''' 無効にすると控えを戻す。
    ''' </summary>
    Public Class ServiceMasterController

        ''' <summary>切替えの結果(0: 実行中、1: 成功、2: 失敗)。画面と切替えのスレッドが別のインスタンスで共有する</summary>
        Private Shared updateResult As Integer

        ''' <summary>
        ''' The field is Shared, so a value written through the worker's instance is read through
        ''' the screen's instance.
        ''' </summary>
        Public Sub SetUpdateResult(ByVal result As Integer)
            updateResult = result
        End Sub

        ''' <summary>
        ''' Holds 1 or 2 after Move finishes. It keeps the old value until the caller resets it with
        ''' SetUpdateResult.
        ''' </summary>
        Public Function GetUpdateResult() As Integer
            Return updateResult
        End Function

        ''' <summary>
        ''' 試用版の版以降の介護給付費単位数表標準マスタを取り込んだか。試用版がなければ切り替えるものがないので True
        ''' </summary>
        Public Function IsSeikiMasterTorigomi() As Boolean
            ' True when there is no trial import (Kind '9'), or when some regular import (Kind
            ' '1') has a Version at least a trial Version, compared as text. The query returns 1
            ' or 0, which CInt converts.
            Return CInt(DbCommandUtil.ExecuteScalar("SELECT NOT EXISTS (SELECT * FROM UnitMasterImport WHERE Kind = '9') OR EXISTS (SELECT * FROM UnitMasterImport s, UnitMasterImport t WHERE s.Kind = '1' AND t.Kind = '9' AND s.Version >= t.Version)")) = 1
        End Function

        ''' <summary>試用版単位数マスタを有効にしているか</summary>
        Public Function IsImportedForTry() As Boolean
            ' Becomes 1 when MoveSeikiMasterIntoHikae commits and 0 when MoveHikaeMasterIntoSeiki
            ' commits; no row or NULL is not handled here.
            Return CInt(DbCommandUtil.ExecuteScalar("SELECT TrialInUse FROM TrialLimit WHERE Id = 1")) = 1
        End Function

        Public Function IsImportedForTry2() As Boolean
            Return IsImportedForTry()
        End Function

        ''' <summary>マスタを取り込んだか</summary>
        ''' <param name="isCareService">True: 介護給付費単位数表標準マスタ、False: 特定診療マスタ</param>
        Public Function IsImported(ByVal isCareService As Boolean) As Boolean
            ' Kind '1' for care service, '2' for specific medical care; True when at least one
            ' import record of that kind exists.
            Return CInt(DbCommandUtil.ExecuteScalar("SELECT COUNT(*) FROM UnitMasterImport WHERE Kind = ?", If(isCareService, "1", "2"))) > 0
        End Function

        ''' <summary>取り込んだ介護給付費単位数表標準マスタの版(yyyyMM。なければ空文字)</summary>
        Public Function GetImportedDateOfCareService() As String
            ' If several Kind '1' rows exist, the scalar is the first row returned, with no ORDER
            ' BY.
            Dim value As Object = DbCommandUtil.ExecuteScalar("SELECT Version FROM UnitMasterImport WHERE Kind = '1'")
            Return If(value Is Nothing, "", CStr(value))
        End Function

        ''' <summary>試用版を有効にする: 正規の介護サービスの単位数を控えに移し、試用版を使う</summary>
        Public Sub MoveSeikiMasterIntoHikae()
            ' Order matters: clear the reserve, copy the regular rows into it, delete them, then
            ' load the trial rows. Deleting before copying would lose the regular rows.
            Move(True, "DELETE FROM UnitMasterHikae",
                 "INSERT INTO UnitMasterHikae SELECT * FROM UnitMaster WHERE Kind = '1'",
                 "DELETE FROM UnitMaster WHERE Kind = '1'",
                 "INSERT INTO UnitMaster SELECT * FROM TrialUnitMaster WHERE Kind = '1'")
        End Sub

        ''' <summary>試用版を無効にする: 控えの正規マスタを戻す</summary>
        Public Sub MoveHikaeMasterIntoSeiki()
            ' Reverse order: remove the active Kind '1' rows (the trial ones), copy every reserve
            ' row back, then empty the reserve.
            Move(False, "DELETE FROM UnitMaster WHERE Kind = '1'",
                 "INSERT INTO UnitMaster SELECT * FROM UnitMasterHikae",
                 "DELETE FROM UnitMasterHikae")
        End Sub

        ''' <summary>切替え(1トランザクション)。済みなら何もしない。結果を updateResult に書き、失敗は投げ直す</summary>
        Private Sub Move(ByVal toTrial As Boolean, ByVal ParamArray sqls() As String)
            Try
                ' When the flag already matches the target, the SQL is skipped but the result is
                ' still 1. A second call therefore cannot overwrite the reserve with trial rows.
                If IsImportedForTry() <> toTrial Then
                    Using conn As IDbConnection = ConnectionFactory.GetOpenConnection()
                        Using tx As IDbTransaction = conn.BeginTransaction()
                            For Each sql As String In sqls
                                DbCommandUtil.CreateCommand(tx, sql).ExecuteNonQuery()
                            Next
                            ' The flag changes in the same transaction as the table moves, so the
                            ' flag and the data are committed together or not at all.
                            DbCommandUtil.CreateCommand(tx, "UPDATE TrialLimit SET TrialInUse = ? WHERE Id = 1", If(toTrial, 1, 0)).ExecuteNonQuery()
                            tx.Commit()
                        End Using
                    End Using
                End If
                ' Only 1 or 2 is set here; the caller sets 0 through SetUpdateResult before
                ' starting, to show the switch is running.
                updateResult = 1
            Catch ex As Exception
                updateResult = 2
                Throw
            End Try
        End Sub

    End Class
End Namespace
