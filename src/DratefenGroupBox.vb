''' <summary>
''' A GroupBox that draws all painting during WM_PAINT through an off-screen buffer, and enables
''' notification callbacks so OnNotifyMessage forwards every message except &amp;H14.
''' </summary>
Public Class DratefenGroupBox
    Inherits System.Windows.Forms.GroupBox

    Public Sub New()


        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

End Class
