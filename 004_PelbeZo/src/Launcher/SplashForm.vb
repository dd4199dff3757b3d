' Shows a splash window on its own STA thread with its own message loop, so it keeps drawing while
' the calling thread does startup work. Shared fields hold the single form, its thread, an
' optional owner form and a ManualResetEvent, and a lock around Show and Hide keeps to one splash
' at a time. Hide runs on an explicit call, a click on the splash, or activation of the owner. It
' waits until the splash has been shown, closes it on the splash thread, activates the owner and
' clears the fields so Show can run again.
Imports System.Threading
Imports System.Threading.Thread

Namespace Launcher
Public Class SplashForm

    '一度のみの生成を許可するためのインスタンス
    Private Shared autoSplashFm As SplashForm = Nothing

    'アクティブ時に閉じるためのオーナーフォーム
    Private Shared autoOWFm As Form = Nothing

    'スレッドコントロール用
    Private Shared autoThr As Thread = Nothing

    'ロック用オブジェクト
    Private Shared ReadOnly lockObj As New Object

    'スプラッシュが表示されたことを実行スレッドに伝えるためのオブジェクト
    Private Shared autoMRE As ManualResetEvent = Nothing

    'インスタンス取得
    Public Shared ReadOnly Property Instance() As SplashForm
        Get
            Return autoSplashFm
        End Get
    End Property

    ''' <summary>
    ''' Returns quietly while a splash exists or its thread is still set. argFm may be Nothing.
    ''' </summary>
    Public Shared Shadows Sub Show(ByVal argFm As Form)
        SyncLock lockObj
            'スプラッシュ表示中であれば何もしない
            If autoSplashFm IsNot Nothing OrElse autoThr IsNot Nothing Then
                Return
            End If

            'オーナーフォームがアクティブもしくは閉じたらスプラッシュ画面を閉じる
            autoOWFm = argFm
            If autoOWFm IsNot Nothing Then
                ' When the owner form becomes active, for example when the main window first comes
                ' to the front, Hide runs and the splash closes.
                AddHandler autoOWFm.Activated, AddressOf OnOWActivated
            End If

            'スプラッシュが表示される通知オブジェクト
            autoMRE = New ManualResetEvent(False)

            'スプラッシュ表示スレッド生成
            autoThr = New Thread(AddressOf ShowFm)

            'UIスレッド
            autoThr.Name = "SplashForm"
            autoThr.IsBackground = True        'アプリケーションが終了するときにスレッドを殺す
            autoThr.SetApartmentState(System.Threading.ApartmentState.STA)     'VBではデフォルトSTAのため本来不要
            autoThr.Start()

        End SyncLock

    End Sub

    ''' <summary>
    ''' With no owner, only an explicit Hide or a click on the splash closes it.
    ''' </summary>
    Public Shared Shadows Sub Show()
        Show(Nothing)
    End Sub

    'スプラッシュを閉じる
    Public Shared Shadows Sub Hide()
        SyncLock lockObj
            'スプラッシュが表示されていなければ何もしない
            If autoThr Is Nothing Then
                Return
            End If

            'オーナーフォームのイベント登録解除
            If autoOWFm IsNot Nothing Then
                RemoveHandler autoOWFm.Activated, AddressOf OnOWActivated
            End If

            'スプラッシュ表示完了まで待つ
            If autoMRE IsNot Nothing Then
                ' Blocks until the splash has first been shown. Without this wait, Hide could run
                ' before ShowFm creates the form, find it Nothing, and leave a splash with nothing
                ' to close it.
                autoMRE.WaitOne()
                autoMRE.Close()
                autoMRE = Nothing
            End If

            'スプラッシュを閉じる
            If autoSplashFm IsNot Nothing Then
                ' Hide usually runs on a thread other than the splash thread, so BeginInvoke
                ' queues Close on the splash thread. Closing the form ends Application.Run in
                ' ShowFm, and the thread exits.
                If (autoSplashFm.InvokeRequired = True) Then
                    autoSplashFm.BeginInvoke(New MethodInvoker(AddressOf autoSplashFm.Close))
                Else
                    ' Reached when Hide runs on the splash thread itself, as it does from
                    ' OnSplashClick.
                    HideFm()
                End If
            End If

            'オーナーをアクティブ化
            If autoOWFm IsNot Nothing Then
                If (autoOWFm.InvokeRequired = True) Then
                    ' BeginInvoke does not wait, so Hide can return before the owner is actually
                    ' activated.
                    autoOWFm.BeginInvoke(New MethodInvoker(AddressOf autoOWFm.Activate))
                Else
                    ActivateOWFm()
                End If
            End If

            '使用したオブジェクトを破棄
            autoSplashFm = Nothing
            autoThr = Nothing
            autoOWFm = Nothing
        End SyncLock
    End Sub

    'スプラッシュフォームを表示
    Private Shared Sub ShowFm()
        ' Runs on the splash thread, so the form and its message loop belong to that thread.
        autoSplashFm = New SplashForm()

        'メインフォームの表示完了判定用
        AddHandler autoSplashFm.Click, AddressOf OnSplashClick
        AddHandler autoSplashFm.Shown, AddressOf OnAutoSplashActivated
        ' Blocks this thread in the splash's message loop until the form closes.
        Application.Run(autoSplashFm)
    End Sub

    'スプラッシュフォームを非表示
    Private Shared Sub HideFm()
        ' Skips Close on a form that has already been disposed, where calling Close would throw
        ' ObjectDisposedException.
        If autoSplashFm.IsDisposed = True Then
            Return
        End If
        autoSplashFm.Close()
    End Sub

    'オーナーフォームをアクティブ化
    Private Shared Sub ActivateOWFm()
        If autoOWFm.IsDisposed = True Then
            Return
        End If
        autoOWFm.Activate()
    End Sub

    'イベント(クリックでスプラッシュ閉じる)
    Private Shared Sub OnSplashClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs on the splash thread after the form has been shown, so the wait in Hide returns at
        ' once and HideFm closes the form directly.
        Hide()
    End Sub
    Private Shared Sub OnOWActivated(ByVal sender As Object, ByVal e As EventArgs)
        Hide()
    End Sub

    'イベント(スプラッシュが表示された場合)
    Private Shared Sub OnAutoSplashActivated(ByVal sender As Object, ByVal e As EventArgs)
        ' Removed after the first showing so the event is signalled once.
        RemoveHandler autoSplashFm.Shown, AddressOf OnAutoSplashActivated

        '待ちオブジェクトをシグナル状態にする
        If autoMRE IsNot Nothing Then
            autoMRE.Set()
        End If

    End Sub

    Private Sub SplashForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'バージョンを取得する
        Dim ver As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)

        'バージョンを表示
        Me.LabelVersion.Text = ver.FileVersion

    End Sub
End Class
End Namespace
