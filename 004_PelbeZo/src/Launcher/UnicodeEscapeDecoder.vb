Namespace Launcher
''' <summary>
''' エスケープ表記された文字列を変換するクラス
''' </summary>
Public Class UnicodeEscapeDecoder


    ''' <summary>非公開メンバ変数 - コンストラクタで指定された文字列</summary>
    Private source As String
    ''' <summary>非公開メンバ変数 - 変換後文字列配列</summary>
    Private results(0) As String
    ''' <summary>非公開メンバ変数 - ラベル文字列配列</summary>
    Private labels(0) As String
    ''' <summary>非公開メンバ変数 - タグ文字列配列</summary>
    Private tags(0) As String
    ''' <summary>非公開メンバ変数 - 注記文字列配列</summary>
    Private notes(0) As String

    ''' <summary>
    ''' エスケープ表記の種類を表す列挙型
    ''' </summary>
    Enum EscapeKind

        ''' <summary>\uXXXX形式のユニコード表現</summary>
        UnicodeEscape

        ''' <summary>&amp;#xXXXX;形式の16進数文字参照</summary>
        HexEntity
        ''' <summary>&amp;#NNNNN;形式の10進数文字参照</summary>
        DecimalEntity
    End Enum

    ''' <summary>
    ''' コンストラクタを定めるメソッドです。
    ''' </summary>
    ''' <param name="a">保持する文字列を指定します。</param>
    Public Sub New(ByVal a As String)
        source = a
    End Sub

    ''' <summary>
    ''' 変換後の文字列が格納される配列のインデックス番号を指定することで、その内容を返します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <returns>配列のインデックスn番目にある文字列を返します。</returns>
    Default Public Property Item(ByVal a As Integer) As String
        Get
            ' Every array is declared with one slot, so only index 0 is valid here and in the
            ' label, tag and note accessors. Other indexes throw.
            Return results(a)
        End Get
        Set(ByVal value As String)
            results(a) = value
        End Set
    End Property

    ''' <summary>
    ''' ラベル配列のインデックス番号を指定することで、その内容を返します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <returns>配列のインデックスn番目にある文字列を返します。</returns>
    Public Function GetLabel(ByVal a As Integer) As String
        Return labels(a)
    End Function

    ''' <summary>
    ''' ラベル配列のインデックス番号を指定して、その内容を設定します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <param name="b">設定する文字列を指定します。</param>
    Public Sub SetLabel(ByVal a As Integer, ByVal b As String)
        labels(a) = b
    End Sub

    ''' <summary>
    ''' タグ配列のインデックス番号を指定することで、その内容を返します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <returns>配列のインデックスn番目にある文字列を返します。</returns>
    Public Function GetTag(ByVal a As Integer) As String
        Return tags(a)
    End Function

    ''' <summary>
    ''' タグ配列のインデックス番号を指定して、その内容を設定します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <param name="b">設定する文字列を指定します。</param>
    Public Sub SetTag(ByVal a As Integer, ByVal b As String)
        tags(a) = b
    End Sub

    ''' <summary>
    ''' 注記配列のインデックス番号を指定することで、その内容を返します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <returns>配列のインデックスn番目にある文字列を返します。</returns>
    Public Function GetNote(ByVal a As Integer) As String
        Return notes(a)
    End Function

    ''' <summary>
    ''' 注記配列のインデックス番号を指定して、その内容を設定します。
    ''' </summary>
    ''' <param name="a">配列のインデックス番号を指定します。</param>
    ''' <param name="b">設定する文字列を指定します。</param>
    Public Sub SetNote(ByVal a As Integer, ByVal b As String)
        notes(a) = b
    End Sub

    ''' <summary>
    ''' エスケープ表記された文字を元の文字へ変換します。
    ''' </summary>
    ''' <param name="a">変換前の文字列を指定します。</param>
    ''' <param name="b">変換前のエスケープ表記の形式を指定します。</param>
    ''' <returns>変換後の文字列</returns>
    Public Function Unescape(ByVal a As String, ByVal b As EscapeKind) As String

        Dim type As String = ""

        Select Case b

            Case EscapeKind.UnicodeEscape
                ' Each pattern needs exactly four hex digits or exactly five decimal digits.
                ' Shorter or longer forms, such as "&#65;", are left unchanged.
                type = "\\u(?<Code>[0-9a-fA-F]{4})"
            Case EscapeKind.HexEntity
                type = "\&\#x(?<Code>[0-9a-fA-F]{4});"
            Case EscapeKind.DecimalEntity
                type = "\&\#(?<Code>[0-9]{5});"
        End Select
        Dim result As String = a

        Try

            ' Matches are taken from the original text a, while replacements build up in result.
            ' The order of matches therefore does not change the output.
            For Each mymatch As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(a, type, System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)

                Dim r As Integer = Convert.ToInt32(mymatch.Groups("Code").Value, 16)

                Select Case b

                    Case EscapeKind.UnicodeEscape
                        ' Replace swaps every occurrence of the same escape at once. When a
                        ' repeated escape's later matches come round, the text is already gone and
                        ' those calls change nothing.
                        result = result.Replace("\u" & mymatch.Groups("Code").Value, ChrW(r).ToString())
                    Case EscapeKind.HexEntity
                        result = result.Replace(mymatch.Value, ChrW(r).ToString())
                    Case EscapeKind.DecimalEntity
                        ' Five decimal digits can reach 99999. Values above 65535 make ChrW throw,
                        ' and that surfaces as the exception rethrown below.
                        result = result.Replace("&#" & mymatch.Groups("Code").Value & ";", ChrW(CInt(mymatch.Groups("Code").Value)).ToString())
                End Select


            Next mymatch
        Catch ex As System.Exception
            Throw New Exception(ex.Message)
        End Try

        Return result

    End Function


End Class
End Namespace
