' A TrackBar that draws through a double buffer during WM_PAINT only and enables message
' notifications.
Imports System.Windows.Forms
Imports System.Drawing

Public Class DratefenTrackBar
    Inherits TrackBar
#Region "Costruttore"
    Public Sub New()


        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        ' Without EnableNotifyMessage, the OnNotifyMessage override below is never called.
        Me.SetStyle(ControlStyles.EnableNotifyMessage, True)

    End Sub
#End Region

    ''' <summary>
    ''' Message &amp;H14 is withheld from the base handler; every other notification passes through.
    ''' </summary>
    Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
        'Filter out the WM_ERASEBKGND message
        If m.Msg <> &H14 Then
            MyBase.OnNotifyMessage(m)
        End If
    End Sub
End Class
