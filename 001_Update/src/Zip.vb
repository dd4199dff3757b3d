' Extracts an archive by calling the native 7-zip32 library through platform invoke.
' ZipExtractArchive first checks that the archive exists, that the library loads and is idle, and
' that the library accepts the archive. It then builds a quoted command line and passes it to the
' SevenZip export. Each failed check raises an ApplicationException.
Imports System.Runtime.InteropServices

Public Class Zip

    ''' <summary>
    ''' Each declaration binds a 7-zip32 export by name. The DLL is loaded on the first call, so a
    ''' missing library surfaces only when a function is invoked.
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZipGetVersion")> _
    Private Shared Function SevenZipGetVersion() As UShort
    End Function
    <DllImport("7-zip32", EntryPoint:="SevenZipGetRunning")> _
    Private Shared Function SevenZipGetRunning() As Boolean
    End Function
    <DllImport("7-zip32", EntryPoint:="SevenZipCheckArchive")> _
    Private Shared Function SevenZipCheckArchive(ByVal szFileName As String, ByVal iMode As Integer) As Boolean
    End Function
    <DllImport("7-zip32", EntryPoint:="SevenZip")> _
    Private Shared Function SevenZip(ByVal hwnd As Integer, ByVal szCmdLine As String, ByVal szOutput As String, ByVal dwSize As Integer) As Integer
    End Function
    <DllImport("7-zip32", EntryPoint:="SevenZipSetBackGroundMode")> _
    Private Shared Function SevenZipSetBackGroundMode(ByVal BackGroundMode As Boolean) As Boolean
    End Function

    'Zip展開
    Public Shared Sub ZipExtractArchive(ByVal archiveFile As String, ByVal extractDir As String)

        'Zipファイルチェック
        If Not System.IO.File.Exists(archiveFile) Then
            Throw New ApplicationException("書庫ファイルが見つかりません")
        End If

        '7-Zipが存在する場合、Versionを取得
        Try
            ' The return value is ignored; the call only forces the library to load, turning a
            ' load failure into a clearer exception.
            SevenZipGetVersion()

        Catch
            Throw New ApplicationException("7-zip32が見つかりません。")
        End Try

        ' Extraction is refused while the library reports that it is already running.
        If SevenZipGetRunning() Then
            Throw New ApplicationException("DLLが動作中")
        End If

        '書庫チェック
        If SevenZipCheckArchive(archiveFile, 0) = False Then
            Throw New ApplicationException("対応書庫ではありません")
        End If

        'FILE名チェック
        If archiveFile.IndexOf(" "c) > 0 Then
            archiveFile = """" & archiveFile & """"
        End If
        ' The trailing backslash is added before quoting, so a folder C:\a b becomes "C:\a b\".
        If extractDir.EndsWith("\") = False Then
            extractDir = extractDir & "\"
        End If
        If extractDir.IndexOf(" "c) > 0 Then
            extractDir = """" & extractDir & """"
        End If

        '書庫の展開
        Dim ret As Integer = SevenZip(0, String.Format("x -hide {0} {1} * ", archiveFile, extractDir), Nothing, 0)

        ' A nonzero return from SevenZip means extraction failed. No output buffer was passed, so
        ' the library's message text is not captured.
        If ret <> 0 Then
            'エラー
            Throw New ApplicationException("書庫の展開に失敗しました")
        End If

    End Sub

End Class
