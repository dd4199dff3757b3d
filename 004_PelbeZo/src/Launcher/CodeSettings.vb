' Encrypts and decrypts strings with AES through RijndaelManaged, passing the ciphertext around as
' Base64. Encrypt and DecryptString each derive a key and IV from the current Passphrase on every
' call, using PBKDF2 (Rfc2898DeriveBytes) with a fixed salt. Because of this, a string encrypted
' by one instance decrypts in any other instance that holds the same passphrase. DecryptLine uses
' DecryptString to look for a key number among the lines of a file and leaves the answer in
' keyno_result. Errors are caught and returned as "".
Imports System.Security.Cryptography
Imports System.Text

Namespace PelbeZo
'' @summary 文字列の暗号化・複号化を行うためのクラス
'' @version 1.0.0

Public Class CodeSettings
    'パスワードキー(適宜変更)
    Private strPasswordKey As String = "PASSPHRASE_PLACEHOLDER"

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Replaces the built-in passphrase, so only text encrypted with the same aPass can be
    ''' decrypted by this instance.
    ''' </summary>
    Public Sub New(ByVal aPass As String)
        strPasswordKey = aPass
    End Sub


    'PasswordKey 設定・取得(Encrypt＆Decrypt（）で使用)
    Public Property Passphrase() As String
        Get
            Return (strPasswordKey)
        End Get
        Set(ByVal value As String)
            strPasswordKey = value
        End Set
    End Property

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Encrypt（）
    '概要：パスワードを元にＡＥＳ暗号化文字列を生成
    '引数：A_str:暗号化したい文字列
    '戻値：A_str を暗号化した文字列（失敗時は "" を返す）
    Public Function Encrypt(ByVal A_str As String) As String
        Dim strEncrypted As String = ""

        ' VB Trim turns Nothing into "", so Nothing, "" and whitespace-only input all return "" at
        ' once. A "" result can therefore mean empty input as well as failure.
        If Trim(A_str) = "" Then Return strEncrypted

        Try
            Dim sKey() As Byte
            Dim sIV() As Byte
            Dim bytIn() As Byte
            Dim bytOut() As Byte

            'rijndaelInstanceオブジェクトの生成
            '   * AES 暗号化アルゴリズムをラップ
            Dim rijndaelInstance As New RijndaelManaged()

            '暗号化・複号に必要な鍵の作成
            '   * Key 暗号鍵
            '   * IV    初期化ベクトル
            DeriveKeyAndIv(strPasswordKey _
                           , rijndaelInstance.KeySize _
                           , sKey _
                           , rijndaelInstance.BlockSize _
                           , sIV)
            rijndaelInstance.Key = sKey     '暗号鍵に設定
            rijndaelInstance.IV = sIV       '初期化ベクトルに設定

            ' UTF-8 lets non-ASCII text, such as Japanese, round-trip. DecryptString must decode
            ' with the same encoding.
            bytIn = Encoding.UTF8.GetBytes(A_str)

            '暗号化されたデータを生成する ICryptoTransform インターフェイスを取得
            Dim encryptor As ICryptoTransform = rijndaelInstance.CreateEncryptor()

            '入力された１つのデータブロックにおいて変換を実行する
            bytOut = encryptor.TransformFinalBlock(bytIn, 0, bytIn.Length)
            encryptor.Dispose()

            ' Base64 grows the output by about a third. For example, 16 bytes become 24
            ' characters.
            strEncrypted = Convert.ToBase64String(bytOut)
        Catch objExcept As Exception
            'エラー発生
        End Try

        ' Still "" here if any step in the Try threw.
        Return (strEncrypted)

    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Decrypt（）
    '概要：パスワードを元にＡＥＳ複号化文字列を生成
    '引数：A_str: 複号化したい文字列
    '戻値：A_str を複号化した文字列（失敗時は "" を返す）
    Public Function DecryptString(ByVal A_str As String) As String
        Dim strDecrypted As String = ""

        If Trim(A_str) = "" Then Return strDecrypted

        Try
            Dim sKey() As Byte
            Dim sIV() As Byte
            Dim bytIn() As Byte
            Dim bytOut() As Byte

            'rijndaelInstanceオブジェクトの生成
            '   * AES 暗号化アルゴリズムをラップ
            Dim rijndaelInstance As New RijndaelManaged()

            '暗号化・複号に必要な鍵の作成
            '   * Key 暗号鍵
            '   * IV    初期化ベクトル
            DeriveKeyAndIv(strPasswordKey _
                            , rijndaelInstance.KeySize _
                            , sKey _
                            , rijndaelInstance.BlockSize _
                            , sIV)

            rijndaelInstance.Key = sKey     '暗号鍵に設定
            rijndaelInstance.IV = sIV       '初期化ベクトルに設定

            ' Input that is not Base64 throws FormatException here. With a different passphrase,
            ' the padding check in TransformFinalBlock usually throws instead. Either way the
            ' Catch leaves the result "".
            bytIn = Convert.FromBase64String(A_str)

            '複号化されたデータを生成する ICryptoTransform インターフェイスを取得 
            Dim decryptor As ICryptoTransform = rijndaelInstance.CreateDecryptor

            '入力された１つのデータブロックにおいて変換を実行する
            bytOut = decryptor.TransformFinalBlock(bytIn, 0, bytIn.Length)
            decryptor.Dispose()

            strDecrypted = Encoding.UTF8.GetString(bytOut)
        Catch objExcept As Exception
            'エラー発生
        End Try

        Return (strDecrypted)

    End Function

    'DecryptLine() の結果：キー番号が一覧にあれば True
    Private blnKeynoResult As Boolean = False
    ''' <summary>
    ''' Reflects only the latest DecryptLine call, and stays False before the first one.
    ''' </summary>
    Public ReadOnly Property keyno_result() As Boolean
        Get
            Return (blnKeynoResult)
        End Get
    End Property

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'DecryptLine（）
    '概要：キー一覧ファイルを一行ずつ複号化し、キー番号が一覧にあるか調べる
    '引数：keyFilePath: キー一覧ファイルのパス, keyNo: 確認したいキー番号
    '戻値：なし（結果は keyno_result、ファイルが読めない時は例外）
    Public Sub DecryptLine(ByVal keyFilePath As String, ByVal keyNo As String)
        ' Reset before the file is read, so a missing file or a run with no match leaves False
        ' rather than an earlier True.
        blnKeynoResult = False
        ' The whole file is read first. Each line must be its own Base64 ciphertext made with the
        ' current Passphrase, and the loop stops at the first match, so later lines are not
        ' decrypted.
        For Each strLine As String In IO.File.ReadAllLines(keyFilePath)
            ' A blank or undecryptable line gives "", which matches no key number.
            If keyNo <> "" AndAlso DecryptString(strLine) = keyNo Then

                blnKeynoResult = True
                Exit For
            End If
        Next
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'DeriveKeyAndIv（）

    '概要：文字列から暗号、復号化に必要なキーを生成
    '引数：
    '     argPassword ：暗号キー文字列（Encrypt、Decrypt関数で設定した暗号キーに相当）
    '     argKeySize    ：鍵のサイズ（ビット単位）
    '         argKey        ：生成された暗号キー（メソッド内で値設定）
    '         argBlockSize  ：初期化に使用する IV のサイズ
    '     argIV         ：生成された初期化ベクトル（メソッド内で値設定）
    '戻値：なし
    Public Sub DeriveKeyAndIv(ByVal argPassword As String, ByVal argKeySize As Integer, ByRef argKey() As Byte, ByVal argBlockSize As Integer, ByRef argIV() As Byte)
        'saltの設定（この値は変更可能）
        Dim argSalt() As Byte = Encoding.UTF8.GetBytes("PLACEHOLDER_SALT")

        'RFC-2898
        Dim deriveBytes As New Rfc2898DeriveBytes(argPassword, argSalt)
        deriveBytes.IterationCount = 1000 'UIスレッドでの実行時間を短縮するため
        ' KeySize is in bits, so \ 8 gives bytes: 256 bits become 32.
        argKey = deriveBytes.GetBytes(argKeySize \ 8)
        ' The IV is read from the same PBKDF2 stream after the key, so it is output bytes 33 to
        ' 48. Reading them in the other order would change both values, and text encrypted earlier
        ' would no longer decrypt.
        argIV = deriveBytes.GetBytes(argBlockSize \ 8)

    End Sub

End Class
End Namespace
