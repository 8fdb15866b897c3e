<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisualizzaMessaggio
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxMessaggio = New System.Windows.Forms.TextBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBoxMessaggio
        '
        Me.TextBoxMessaggio.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMessaggio.Location = New System.Drawing.Point(16, 16)
        Me.TextBoxMessaggio.Multiline = True
        Me.TextBoxMessaggio.Name = "TextBoxMessaggio"
        Me.TextBoxMessaggio.ReadOnly = True
        Me.TextBoxMessaggio.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxMessaggio.Size = New System.Drawing.Size(388, 100)
        Me.TextBoxMessaggio.TabIndex = 2
        Me.TextBoxMessaggio.TabStop = False
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Image = Global.EasyZDAQPID.My.Resources.Resources.ok_trasp
        Me.ButtonOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonOk.Location = New System.Drawing.Point(90, 128)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(110, 42)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAnnulla.Image = Global.EasyZDAQPID.My.Resources.Resources.annulla_trasp
        Me.ButtonAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAnnulla.Location = New System.Drawing.Point(220, 128)
        Me.ButtonAnnulla.Name = "ButtonAnnulla"
        Me.ButtonAnnulla.Size = New System.Drawing.Size(110, 42)
        Me.ButtonAnnulla.TabIndex = 1
        Me.ButtonAnnulla.Text = "Cancel"
        Me.ButtonAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonAnnulla.UseVisualStyleBackColor = True
        '
        'frmVisualizzaMessaggio
        '
        Me.AcceptButton = Me.ButtonOk
        Me.CancelButton = Me.ButtonAnnulla
        Me.ClientSize = New System.Drawing.Size(420, 184)
        Me.Controls.Add(Me.TextBoxMessaggio)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVisualizzaMessaggio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxMessaggio As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnulla As System.Windows.Forms.Button

End Class
