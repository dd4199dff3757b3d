' Reads a registry key's default value, the key being the string set through a constructor or
' AppPath, and cuts an executable path out of it. The path is returned whole or as its directory.
' A missing key, a missing default value or a value without "EXE" each give an empty string.
Imports Microsoft.Win32

Namespace Launcher
''' <summary>
''' レジストリエントリに関するクラス
''' </summary>
Public Class AppPathResolver

    ''' <summary>非公開メンバ変数 - プロパティAppPath</summary>
    Private app As String

    ''' <summary>
    ''' サブキーを空文字で初期化するコンストラクタ
    ''' </summary>
    Public Sub New()
        app = ""
    End Sub

    ''' <summary>
    ''' サブキーを直接設定できるコンストラクタ
    ''' </summary>
    ''' <param name="a">レジストリエントリへのアクセスに用いるサブキー</param>
    Public Sub New(ByVal a As String)
        app = a
    End Sub

    ''' <summary>
    ''' レジストリエントリへのアクセスに用いるサブキーの実体を定める文字列を返します。
    ''' </summary>
    ''' <value>レジストリエントリへのアクセスに用いるサブキーの実体を定める文字列を設定します。</value>
    ''' <returns>レジストリエントリへのアクセスに用いるサブキーの実体を定める文字列を返します。</returns>
    Public Property AppPath As String
        Get
            Return app
        End Get
        Set(ByVal a As String)
            app = a
        End Set

    End Property

    ''' <summary>
    ''' AppPathプロパティに設定されたサブキーのアプリケーションがインストールされている場所を返します。
    ''' </summary>
    ''' <param name="a">閲覧起点を指定します。(1:ClassesRoot 2:CurrentUser 3:LocalMachine)</param>
    ''' <param name="b">ディレクトリを返したい場合にはtrue、ファイルパスを返したい場合にはfalseを設定してください。</param>
    ''' <returns>アプリケーションがインストールされている場所の文字列を返します。
    ''' レジストリキーが見つからない場合は空文字を返します。</returns>
    Public Function ResolveExecutablePath(ByVal a As Integer, ByVal b As Boolean) As String
        Dim exPath As String
        Dim app2 As String
        Dim r As Microsoft.Win32.RegistryKey
        Dim key As String

        Dim returnString As String = ""

        Try
            Select Case a
                Case 1
                    r = Registry.ClassesRoot.OpenSubKey(app, False)
                Case 2
                    r = Registry.CurrentUser.OpenSubKey(app, False)
                Case 3
                    r = Registry.LocalMachine.OpenSubKey(app, False)
                Case Else
                    ' Any root number other than 1 to 3 throws here. The Catch below rewraps it,
                    ' keeping only the message.
                    Throw New Exception("指定されたrootは存在しましせん。")
            End Select

            'レジストリキーが存在しない場合は空文字を返す

            If r Is Nothing Then
                Return returnString
            End If

            'デフォルト値(レジストリキーの空の名前)の値を取得する
            key = DirectCast(r.GetValue(""), String)
            r.Close()

            If key Is Nothing Then
                Return returnString
            End If

        Catch ex As System.Exception
            Throw New Exception(ex.Message)
        End Try

        'パス部分を文字列として取得
        Dim exeAt As Integer = InStr(1, key, "EXE", CompareMethod.Text)
        If exeAt = 0 Then
            Return returnString
        End If
        app2 = key.Substring(0, exeAt + 2)
        app2 = app2.Replace("""", "")

        ' A path whose colon is not the second character loses its first character. A value with
        ' no colon at all also loses it, since InStr then returns 0.
        If InStr(app2, ":") <> 2 Then
            app2 = app2.Substring(1)
        End If

        If b Then
            ' For example, C:\Prog\app.exe gives C:\Prog.
            exPath = System.IO.Path.GetDirectoryName(app2)
        Else
            exPath = app2
        End If

        Return exPath

    End Function

End Class
End Namespace
