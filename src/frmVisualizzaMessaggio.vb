Public Class frmVisualizzaMessaggio

    ''' <summary>
    ''' tipo 1 shows the text with OK; tipo 2 asks, with OK and Cancel. The window is centred over
    ''' the area given by posizione and dimensione (the wizard passes its own location and size).
    ''' </summary>
    Public Sub New(ByVal tipo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)
        InitializeComponent()

        TextBoxMessaggio.Text = testo
        If tipo = 2 Then
            Me.Text = My.Resources.Attenzione
        Else
            Me.Text = My.Resources.Messaggio
            ButtonAnnulla.Visible = False
            ButtonOk.Left = (Me.ClientSize.Width - ButtonOk.Width) \ 2
            Me.CancelButton = ButtonOk
        End If
        Me.Location = New Point(posizione.X + (dimensione.Width - Me.Width) \ 2, posizione.Y + (dimensione.Height - Me.Height) \ 2)
    End Sub

End Class
