' A TabPage that paints through an off-screen buffer during WM_PAINT only, and enables message
' notifications for its override.
Imports System.Windows.Forms

Public Class DratefenTabPage
    Inherits TabPage
    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
    End Sub

    ''' <summary>
    ''' The notification callback drops message &amp;H14 and forwards every other message to the
    ''' base.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

End Class
