' Extracts an archive with the 7-zip32 DLL after a series of checks, in this order: the archive
' file exists, the DLL can be called, the DLL is not busy, and it accepts the archive. Each failed
' check throws an ApplicationException. The paths are then quoted where needed and passed in one
' command string to SevenZip, and a nonzero return from it also throws.
Imports System.Runtime.InteropServices

Namespace Launcher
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
            ' The returned version is ignored. The call only proves the DLL can be loaded, since a
            ' missing DLL throws here and is turned into a clearer error.
            SevenZipGetVersion()

        Catch
            Throw New ApplicationException("7-zip32が見つかりません。")

        End Try

        If SevenZipGetRunning() Then
            Throw New ApplicationException("DLLが動作中")
        End If

        If Not SevenZipCheckArchive(pArcFile, 0) Then
            Throw New ApplicationException("対応書庫ではありません")
        End If

        ' Only a space after the first character triggers quoting; a path that starts with a space
        ' is left bare.
        If pArcFile.IndexOf(" "c) > 0 Then
            pArcFile = """" & pArcFile & """"
        End If

        ' The trailing backslash is added before quoting so that it ends up inside the quotes:
        ' C:\My Dir becomes "C:\My Dir\".
        If Not TargetPath.EndsWith("\") Then
            TargetPath = TargetPath & "\"
        End If

        If TargetPath.IndexOf(" "c) > 0 Then
            TargetPath = """" & TargetPath & """"
        End If

        result = SevenZip(0, String.Format("x -hide -aoa {0} {1} * ", pArcFile, TargetPath), Nothing, 0)


        If result <> 0 Then
            Throw New ApplicationException("書庫の展開に失敗しました")
        End If
    End Sub


End Class
End Namespace
