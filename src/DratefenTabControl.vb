' A TabControl with flicker-reducing double-buffered painting, which enables message notifications
' and forwards them to the base handler.
Imports System.Windows.Forms

Public Class DratefenTabControl
    Inherits TabControl
    Public Sub New()

        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub

    ''' <summary>
    ''' Only message &amp;H14 is withheld from the base; all other notifications pass through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub

End Class
