' Subclasses a WebBrowser's native window and turns WM_PARENTNOTIFY button-down notifications from
' its child windows into MouseInput events, each with click count 1 and wheel delta 0. The
' constructor attaches to the current handle. The handle events reattach or release it whenever
' the browser recreates or destroys its window. Every message, handled or not, is still passed on
' to the base procedure, so the browser keeps its own behaviour.
Imports System.Windows.Forms

Namespace Launcher
''' <summary>
''' WebBrowser内でのマウス操作をイベントとして受け取るためのクラスです。
''' </summary>
''' <remarks>WebBrowserのハンドルの作成・破棄に合わせてハンドルの割り当てを行います。</remarks>
Public Class MouseForwardingWindow
    Inherits NativeWindow

    ''' <summary>
    ''' マウス操作が行われた場合に発生します。
    ''' </summary>
    Public Event MouseInput As MouseEventHandler

    ''' <summary>非公開列挙体 - WM_PARENTNOTIFYで通知されるマウスメッセージ</summary>
    Private Enum MouseMessage As Integer
        LeftButtonDown = &H201
        RightButtonDown = &H204
        MiddleButtonDown = &H207
        XButtonDown = &H20B
    End Enum

    ''' <summary>非公開列挙体 - Xボタンの種類</summary>
    Private Enum XButtonKind As Integer
        XButton1 = 1
        XButton2 = 2
    End Enum

    ''' <summary>
    ''' WebBrowserコントロールに割り当てるネイティブウィンドウクラスを生成します。
    ''' </summary>
    ''' <param name="a">監視するWebBrowserコントロール</param>
    Public Sub New(ByVal a As WebBrowser)
        AddHandler a.HandleCreated, AddressOf WebBrowser_HandleCreated
        AddHandler a.HandleDestroyed, AddressOf WebBrowser_HandleDestroyed
        ' Reading Handle creates the window if it does not exist yet. That can raise
        ' HandleCreated, which assigns the handle already, so the check on the next line skips a
        ' second assignment in that case.
        Dim browserHandle As IntPtr = a.Handle
        If Handle = IntPtr.Zero Then AssignHandle(browserHandle)
    End Sub

    ''' <summary>
    ''' ハンドル作成イベントハンドラ
    ''' </summary>
    Private Sub WebBrowser_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs)
        AssignHandle(DirectCast(sender, WebBrowser).Handle)
    End Sub

    ''' <summary>
    ''' ハンドル破棄イベントハンドラ
    ''' </summary>
    Private Sub WebBrowser_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs)
        ReleaseHandle()
    End Sub

    ''' <summary>
    ''' MouseInputイベントを発生させるメソッドです。
    ''' </summary>
    ''' <param name="e">マウスイベントの値を指定します。</param>
    ''' <remarks>オーバーライドできます。</remarks>
    Public Overridable Sub OnMouseInput(ByVal e As MouseEventArgs)
        RaiseEvent MouseInput(Me, e)
    End Sub

    ''' <summary>
    ''' メッセージに対応するマウス操作が行われた場合に対応するイベントを発生させるようにオーバーライドします。
    ''' </summary>
    ''' <param name="a">ウィンドウメッセージの内容を取得します。</param>
    Protected Overrides Sub WndProc(ByRef a As Message)
        If a.Msg = &H210 Then
            ' The low word of WParam holds the child's mouse message. LParam packs the cursor
            ' position, with x in its low word and y in its high word.
            Select Case GetLowWord(a.WParam.ToInt32)
                Case MouseMessage.LeftButtonDown
                    OnMouseInput(New MouseEventArgs(MouseButtons.Left, 1, GetLowWord(a.LParam.ToInt32), GetHighWord(a.LParam.ToInt32), 0))
                Case MouseMessage.RightButtonDown
                    OnMouseInput(New MouseEventArgs(MouseButtons.Right, 1, GetLowWord(a.LParam.ToInt32), GetHighWord(a.LParam.ToInt32), 0))
                Case MouseMessage.MiddleButtonDown
                    OnMouseInput(New MouseEventArgs(MouseButtons.Middle, 1, GetLowWord(a.LParam.ToInt32), GetHighWord(a.LParam.ToInt32), 0))
                Case MouseMessage.XButtonDown
                    ' For an X button the high word of WParam is 1 or 2; any other value raises no
                    ' event.
                    Select Case GetHighWord(a.WParam.ToInt32)
                        Case XButtonKind.XButton1
                            OnMouseInput(New MouseEventArgs(MouseButtons.XButton1, 1, GetLowWord(a.LParam.ToInt32), GetHighWord(a.LParam.ToInt32), 0))
                        Case XButtonKind.XButton2
                            OnMouseInput(New MouseEventArgs(MouseButtons.XButton2, 1, GetLowWord(a.LParam.ToInt32), GetHighWord(a.LParam.ToInt32), 0))
                    End Select
            End Select
        End If
        MyBase.WndProc(a)
    End Sub

    Private Function GetLowWord(ByVal value As Integer) As Short
        ' The mask keeps the lower 16 bits. An LParam of &H00320014 gives x = 20 here and, through
        ' GetHighWord, y = 50.
        Return CShort(value And &HFFFF)
    End Function

    Private Function GetHighWord(ByVal value As Integer) As Short
        Return CShort(value >> 16)
    End Function

End Class

End Namespace
