Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Namespace Launcher
''' <summary>
''' WebBrowserコントロールの表示モードを設定するクラスです。
''' </summary>
Public Class BrowserEmulationSetter

    ''' <summary>
    ''' IEのバージョンに応じたFEATURE_BROWSER_EMULATIONの値を、実行中のアプリケーションに対して設定します。
    ''' </summary>
    ''' <param name="version">IEのバージョン文字列</param>
    Public Sub SetEmulationVersion(ByVal version As String)

        Dim keyPath As String
        Dim target As Integer
        ' A version string shorter than two characters makes Substring throw. Only the first two
        ' characters are compared; for example, "11.0.9600" gives "11" and writes 11001.
        Dim ver As String = version.Substring(0, 2)
        Dim exePath As String
        Select Case ver

            Case "7."
                target = 7000
            Case "8."
                target = 8888
            Case "9."
                target = 9999
            Case "10"
                target = 10001
            Case "11"
                target = 11001
            Case Else
                target = 8888
        End Select

        keyPath = ""
        Try
            keyPath = "SOFTWARE\Microsoft\Internet Explorer\MAIN\FeatureControl\FEATURE_BROWSER_EMULATION"
        Catch
            keyPath = ""
        End Try

        If keyPath <> "" Then
            exePath = Assembly.GetExecutingAssembly().Location
            Try
                ' CreateSubKey opens the key or creates it under HKCU, so only the current user is
                ' affected.
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(keyPath)
                    ' The value name is the file name of the assembly holding this code; for
                    ' example, C:\App\Launcher.exe gives Launcher.exe. The Integer is stored as a
                    ' DWORD, and errors are swallowed.
                    key.SetValue(IO.Path.GetFileName(exePath), target)
                End Using
            Catch
            End Try
        End If

    End Sub

End Class

''' <summary>
''' 7-zip32.dllの制御を行うクラスです。
''' </summary>
Public Class SevenZipExtractor

    ''' <summary>
    ''' 7-zip32.dllの呼び出し
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZipGetVersion")>
    Private Shared Function SevenZipGetVersion() As UShort
    End Function

    ''' <summary>
    ''' 7-zip32.dllの呼び出し
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZipGetRunning")>
    Private Shared Function SevenZipGetRunning() As Boolean
    End Function


    ''' <summary>
    ''' 7-zip32.dllの呼び出し
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZipCheckArchive")>
    Private Shared Function SevenZipCheckArchive(ByVal ArcFile As String, ByVal Mode As Integer) As Boolean
    End Function


    ''' <summary>
    ''' 7-zip32.dllの呼び出し
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZip")>
    Private Shared Function SevenZip(ByVal hwnd As Integer, ByVal CommandString As String, _
          ByVal ErrorMessage As String, ByVal Size As Integer) As Integer
    End Function

    ''' <summary>
    ''' 7-zip32.dllの呼び出し
    ''' </summary>
    <DllImport("7-zip32", EntryPoint:="SevenZipSetBackGroundMode")>
    Private Shared Function SevenZipSetBackGroundMode(ByVal Flag As Boolean) As Boolean
    End Function

    ''' <summary>
    ''' 書庫を展開します。
    ''' </summary>
    ''' <param name="pArcFile">書庫の場所</param>
    ''' <param name="TargetPath">展開先</param>
    Public Shared Sub Extract(ByVal pArcFile As String, ByVal TargetPath As String)

        If Not IO.File.Exists(pArcFile) Then
            Throw New ApplicationException("書庫ファイルが見つかりません")
        End If

        Dim result As Integer

        Try
            ' The call itself is the probe. If the DLL cannot be loaded, the call throws here, and
            ' the message reports it missing.
            Dim version As UInt16 = SevenZipGetVersion()

        Catch
            Throw New ApplicationException("7-zip32が見つかりません。")

        End Try

        ' Extraction is refused while the DLL reports that it is already running.
        If SevenZipGetRunning() Then
            Throw New ApplicationException("DLLが動作中")
        End If

        If Not SevenZipCheckArchive(pArcFile, 0) Then
            Throw New ApplicationException("対応書庫ではありません")
        End If

        ' Paths with spaces are quoted so they stay one argument in the command string.
        If pArcFile.IndexOf(" "c) > 0 Then
            pArcFile = """" & pArcFile & """"
        End If

        ' The trailing backslash is added before quoting, so the quotes wrap it.
        If Not TargetPath.EndsWith("\") Then
            TargetPath = TargetPath & "\"
        End If

        If TargetPath.IndexOf(" "c) > 0 Then
            TargetPath = """" & TargetPath & """"
        End If

        ' x extracts with folder paths, -aoa overwrites existing files without asking, and *
        ' selects every entry. A nonzero return is treated as failure.
        result = SevenZip(0, String.Format("x -hide -aoa {0} {1} * ", pArcFile, TargetPath), Nothing, 0)


        If result <> 0 Then
            Throw New ApplicationException("書庫の展開に失敗しました")
        End If
    End Sub


End Class
End Namespace
