' Paints a single-pixel border of a configurable color around a ListBox. WndProc lets the ListBox
' handle WM_PAINT normally and then calls DrawRectangle on top. The BorderColor setter calls
' Invalidate, so a change shows at once.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

Public Class CsListBox
    Inherits ListBox

    Private _BorderColor As Color = SystemColors.ControlText

    ''' <summary>
    ''' Win32 paint message; every other message passes straight to the base class.
    ''' </summary>
    Const WM_PAINT As Integer = &HF


    <Description("境界線の色です。BorderStyleプロパティがWindows.Forms.BorderStyle.FixedSingleの場合のみ有効です。"), _
    Category("カスタム"), _
    DefaultValue(GetType(Color), _
    "ControlText"), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
     Browsable(True), _
    EditorBrowsable(EditorBrowsableState.Always)> _
    Public Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal Value As Color)
            _BorderColor = Value
            Invalidate()
        End Set
    End Property

     Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case (m.Msg)
            Case WM_PAINT
                MyBase.WndProc(m)
                DrawRectangle()
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    Protected Overridable Sub DrawRectangle()
        'グラフィックスオブジェクトを取得する
        Dim g As Graphics = CreateGraphics()

        '線の色を指定してペンを作成する
        Dim p As New Pen(BorderColor)
        ' Width and height are reduced by one because a one-pixel pen covers width + 1 pixels; on
        ' a 120 x 80 client area the rectangle spans 0..119 and 0..79, the last visible pixels.
        Try
            '長方形を描く
            g.DrawRectangle(p, ClientRectangle.X, ClientRectangle.Y, _
                            ClientRectangle.Width - 1, ClientRectangle.Height - 1)
        Finally
            'リソースを解放する
            p.Dispose()
            g.Dispose()
        End Try
    End Sub

End Class
