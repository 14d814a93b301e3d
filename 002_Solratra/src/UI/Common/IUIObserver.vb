Namespace UI
    ''' <summary>
    ''' 画面の状態をメニューに知らせる先(メニュー画面が実装する)
    ''' </summary>
    Public Interface IUIObserver
        Sub UpdateMenu()
        Sub UpdateControlBox(ByVal enable As Boolean)
        Sub UpdateLoginOffice()
        Sub ConvertMDB()
        Sub ExceptionMode()
    End Interface

    ''' <summary>
    ''' メニューを閉じるときに、開いている画面が閉じてよいかを判断する
    ''' </summary>
    Public Interface IMenuClosingHandler
        ''' <summary>
        ''' Receives the menu's FormClosingEventArgs, whose Cancel property can stop the close.
        ''' </summary>
        Sub DoHandle(ByVal e As FormClosingEventArgs)
    End Interface

    ''' <summary>
    ''' 登録された IUIObserver に画面の終了を知らせる
    ''' </summary>
    Public Class UIObservable

        ''' <summary>
        ''' Kept in registration order. Duplicates are not filtered, so an observer added twice gets
        ''' UpdateMenu twice.
        ''' </summary>
        Private observers As New List(Of IUIObserver)

        Public Sub AddObserver(ByVal observer As IUIObserver)
            ' Nothing is skipped, so NotifyMenu never meets a null entry. Show with Nothing simply
            ' shows the form without notification.
            If observer IsNot Nothing Then
                observers.Add(observer)
            End If
        End Sub

        ''' <summary>メニューを再表示させる</summary>
        Public Sub NotifyMenu()
            ' Only UpdateMenu is called here.
            For Each observer As IUIObserver In observers
                observer.UpdateMenu()
            Next
        End Sub

    End Class
End Namespace
