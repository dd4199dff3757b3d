' Runs a caller-supplied DoWork handler on a BackgroundWorker while showing a progress window,
' then records how the work ended. The constructor wires the handler and keeps its argument, and
' the Shown event starts the worker with that argument. ProgressChanged moves the bar and
' refreshes the message, name and size labels. RunWorkerCompleted stores the error or result, sets
' DialogResult and closes the form. PF_NAME and DATA_SIZE only buffer text, which reaches the
' labels on the next progress report.
Imports System.ComponentModel

Namespace PelbeZo
    Public Class ProgressDialog

        ''' <summary>
        ''' Handed unchanged to RunWorkerAsync as DoWorkEventArgs.Argument; Nothing when the
        ''' two-argument constructor is used.
        ''' </summary>
        Private _argument As Object = Nothing


        Private _result As Object = Nothing


        Private _error As Exception = Nothing


        ''' <summary>
        ''' Buffered label text; copied to LabelName only in the ProgressChanged handler, so setting
        ''' PF_NAME alone does not change the screen.
        ''' </summary>
        Private LabelNameText As String = ""


        Private LabelDataSizeText As String = ""


        '''コンストラクタ
        Public Sub New(ByVal windowTitle As String, ByVal dowork As DoWorkEventHandler, ByVal doWorkArgument As Object)
            MyBase.New()

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            '変数の設定
            _argument = doWorkArgument

            'ウィンドウのタイトルを表示する
            Me.Text = windowTitle

            'キャンセルボタンを設定する
            Me.CancelButton = Me.CancelAsyncButton
            ' CancelButton gives the button DialogResult Cancel, which would close the dialog before
            ' the work ends; RunWorkerCompleted closes it instead.
            Me.CancelAsyncButton.DialogResult = Windows.Forms.DialogResult.None

            'ラベルを消す
            Me.MessageLabel.Text = ""

            '進行状況バーを設定する
            Me.ProgressBar.Minimum = 0
            Me.ProgressBar.Maximum = 100
            Me.ProgressBar.Value = 0

            'ボタンのテキスト
            Me.CancelAsyncButton.Text = "キャンセル"

            'イベントハンドラの設定
            'BackgroundWorker
            Me.BackgroundWorker.WorkerReportsProgress = True
            ' BackgroundWorker throws InvalidOperationException on ReportProgress or CancelAsync
            ' unless these flags are set.
            Me.BackgroundWorker.WorkerSupportsCancellation = True


            'ファイル情報の設定
            Me.LabelName.Text = ""


            AddHandler Me.Shown, AddressOf ProgressDialog_Shown
            AddHandler Me.CancelAsyncButton.Click, AddressOf cancelAsyncButton_Click
            ' The caller's handler must poll CancellationPending and set e.Cancel, or a cancel
            ' click still ends as a normal completion.
            AddHandler Me.BackgroundWorker.DoWork, dowork
            AddHandler Me.BackgroundWorker.ProgressChanged, AddressOf backgroundWorker1_ProgressChanged
            AddHandler Me.BackgroundWorker.RunWorkerCompleted, AddressOf backgroundWorker1_RunWorkerCompleted

        End Sub


        '''コンストラクタ
        Public Sub New(ByVal windowTitle As String, ByVal dowork As DoWorkEventHandler)
            Me.New(windowTitle, dowork, Nothing)


        End Sub


        '''バックグラウンドで行う完了した処理の結果
        Public ReadOnly Property Result() As Object
            Get
                ' Stays Nothing unless the work finished without error or cancellation.
                Return _result
            End Get
        End Property


        '''バックグラウンドで行う処理で発生した例外
        Public ReadOnly Property [Error]() As Exception
            Get
                Return _error
            End Get
        End Property


        '''バックグランド処理に必要なインスタンス作成し返す
        Public ReadOnly Property Worker() As System.ComponentModel.BackgroundWorker
            Get
                Return Me.BackgroundWorker
            End Get
        End Property


        '''ファイルの名称
        Public Property PF_NAME() As String
            Get
                Return Me.LabelNameText
            End Get
            Set(ByVal value As String)
                ' Nothing is stored as an empty string, so the label never receives Nothing.
                If value Is Nothing Then
                    Me.LabelNameText = ""
                    Return
                End If
                Me.LabelNameText = value
            End Set
        End Property


        '''ファイルの容量
        Public Property DATA_SIZE() As String
            Get
                Return Me.LabelDataSizeText
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then
                    Me.LabelDataSizeText = ""
                    Return
                End If
                Me.LabelDataSizeText = value
            End Set
        End Property


        ' 各種インスタンスを作成、設定する
        Private Sub ProgressDialog_Shown(ByVal sender As Object, ByVal e As EventArgs)

            ' Starting here rather than in the constructor means the form is already visible
            ' before any progress event arrives.
            Me.BackgroundWorker.RunWorkerAsync(Me._argument)


        End Sub


        'キャンセルボタンが押された場合
        Private Sub cancelAsyncButton_Click(ByVal sender As Object, ByVal e As EventArgs)

            'キャンセルボタンを無効にする
            Me.CancelAsyncButton.Enabled = False

            ' This only raises CancellationPending; the dialog stays open until the DoWork handler
            ' returns. The button stays disabled, so it is not clicked twice.
            Me.BackgroundWorker.CancelAsync()

        End Sub


        'バックグランドで処理をしている最中の進行状況
        Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)

            ' Out-of-range values are clamped because assigning them to Value would throw: a
            ' report of 120 shows 100, and -5 shows 0.
            If e.ProgressPercentage < Me.ProgressBar.Minimum Then
                Me.ProgressBar.Value = Me.ProgressBar.Minimum


            ElseIf Me.ProgressBar.Maximum < e.ProgressPercentage Then
                Me.ProgressBar.Value = Me.ProgressBar.Maximum

            Else

                'プログレスバーに処理の経過の値を進める
                Me.ProgressBar.Value = e.ProgressPercentage

            End If

            'Progress状況をFormに出す
            Me.MessageLabel.Text = DirectCast(e.UserState, String)

            'WriteInfoも更新
            Me.LabelName.Text = Me.LabelNameText
            ' UserState above must be a String or Nothing, or the DirectCast throws
            ' InvalidCastException.
            Me.LabelDataSize.Text = Me.LabelDataSizeText

        End Sub


        'バックグランドで行う処理が規定の処理が終わった場合
        'Error、キャンセル、正常終了判定を行い、ウィンドウに正常に完了したことを伝える。
        Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)

            ' The error is checked first because reading e.Result after a failed DoWork throws, so
            ' Result is read only in the success branch.
            If e.Error IsNot Nothing Then
                _error = e.Error

                ' Abort lets the caller tell a failure apart from a user cancellation.
                Me.DialogResult = Windows.Forms.DialogResult.Abort

            ElseIf e.Cancelled Then

                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Else


                _result = e.Result
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

            Me.Close()

        End Sub


    End Class

End Namespace
