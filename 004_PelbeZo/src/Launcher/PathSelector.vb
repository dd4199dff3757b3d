'' @version 1.0.0
Namespace Launcher
''' <summary>
''' The three fields are shared by all three dialogs. A folder picked in SelectFolder becomes the
''' starting directory of later file dialogs, and a picked file becomes the default file name the
''' next time either file dialog opens.
''' </summary>
Public Class PathSelector

    Private startpath As String = ""
    Private suffix As String = ""
    Private path As String = ""

    '' コンストラクタ
    Public Sub New()

    End Sub


    '' フォルダダイアログを表示し、フォルダを選択する
    ''
    '' @param {Boolean} newfolderButton 新規フォルダボタン表示（true:表示 / false:非表示）
    '' @param {Boolean} filespec
    '' @param {String} description ダイアログタイトル
    '' @return {Number} 選択ボタン処理（0:キャンセル / 1:選択）
    Public Function SelectFolder(ByVal newfolderButton As Boolean, ByVal filespec As Boolean, ByVal description As String) As Integer

        '' 開始フォルダの設定
        Dim dialog As New System.Windows.Forms.FolderBrowserDialog
        Dim reb As Integer
        Dim result As System.Windows.Forms.DialogResult

        reb = 0

        ' フォルダを指定する
        ' 指定しない場合、デスクトップになる
        dialog.SelectedPath = startpath

        '' 新規フォルダボタン表示
        If newfolderButton = True Then
            dialog.ShowNewFolderButton = True
        Else
            dialog.ShowNewFolderButton = False
        End If

        '' ダイアログタイトル設定
        dialog.Description = description

        ' ダイアログを表示する
        result = dialog.ShowDialog()

        ' OKボタンがクリックされたとき、選択されたパスを保持する
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Updated only on OK, so a cancel keeps the previous folder for the next dialog.
            startpath = dialog.SelectedPath
            reb = 1
        End If

        dialog.Dispose()

        ' 1 means OK and 0 means any other result. SelectedFolder holds the chosen path only after
        ' a 1.
        Return reb

    End Function

    '' 読込ファイルダイアログを表示し、ファイルを選択する
    ''
    '' @return {Number} 選択ボタン処理（0:キャンセル / 1:選択）
    Public Function SelectOpenFile() As Integer

        '' 初期設定
        Dim reb As Integer
        Dim dialog As OpenFileDialog
        Dim result As System.Windows.Forms.DialogResult

        reb = 0
        dialog = New System.Windows.Forms.OpenFileDialog()
        dialog.InitialDirectory = startpath
        ' The filter must be "description|pattern" pairs such as "Text|*.txt". A badly formed
        ' string makes the dialog throw ArgumentException.
        dialog.Filter = suffix
        dialog.FileName = path

        'ダイアログを表示する
        result = dialog.ShowDialog()

        'OKボタンがクリックされたとき、選択されたファイル名を保持する
        If result = System.Windows.Forms.DialogResult.OK Then
            ' Stores the full path of the chosen file. It is read back through SelectedFile and
            ' reused as the default name later.
            path = dialog.FileName
            reb = 1
        End If

        '후처리
        dialog.Dispose()

        Return reb

    End Function

    '' 保存ファイルダイアログを表示し、ファイルを選択する
    ''
    '' @return {Number} 選択ボタン処理（0:キャンセル / 1:選択）
    Public Function SelectSaveFile() As Integer

        '' 初期設定
        Dim reb As Integer = 0
        Dim dialog As System.Windows.Forms.SaveFileDialog
        Dim result As System.Windows.Forms.DialogResult

        dialog = New System.Windows.Forms.SaveFileDialog()
        dialog.InitialDirectory = startpath
        dialog.Filter = suffix
        dialog.FileName = path
        ' Lets the user type a new file name, asks nothing before the file would be created, and
        ' asks for confirmation only when an existing file would be overwritten.
        dialog.CheckFileExists = False
        dialog.CreatePrompt = False
        dialog.OverwritePrompt = True

        '' ダイアログを表示
        result = dialog.ShowDialog()

        '' OKボタンがクリックされたとき、選択されたファイル名を保持する
        If result = System.Windows.Forms.DialogResult.OK Then
            path = dialog.FileName
            reb = 1
        End If

        '' リソースの解放
        dialog.Dispose()

        Return reb

    End Function

    ''//プロパティ
    Public Property SelectedFolder() As String
        Get
            Return startpath
        End Get
        Set(ByVal value As String)
            startpath = value
        End Set
    End Property

    Public Property FileFilter() As String
        Get
            Return suffix
        End Get
        Set(ByVal value As String)
            suffix = value
        End Set
    End Property

    Public Property SelectedFile() As String
        Get
            Return path
        End Get
        Set(ByVal value As String)
            path = value
        End Set
    End Property
End Class
End Namespace
