<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezioneLinguaggio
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
        Me.ListBoxLingue = New System.Windows.Forms.ListBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListBoxLingue
        '
        Me.ListBoxLingue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxLingue.Items.AddRange(New Object() {"English", "Italiano"})
        Me.ListBoxLingue.Location = New System.Drawing.Point(16, 16)
        Me.ListBoxLingue.Name = "ListBoxLingue"
        Me.ListBoxLingue.Size = New System.Drawing.Size(228, 60)
        Me.ListBoxLingue.TabIndex = 0
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Image = Global.EasyZDAQPID.My.Resources.Resources.ok_trasp
        Me.ButtonOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonOk.Location = New System.Drawing.Point(16, 92)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(110, 42)
        Me.ButtonOk.TabIndex = 1
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAnnulla
        '
        Me.ButtonAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAnnulla.Image = Global.EasyZDAQPID.My.Resources.Resources.annulla_trasp
        Me.ButtonAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAnnulla.Location = New System.Drawing.Point(134, 92)
        Me.ButtonAnnulla.Name = "ButtonAnnulla"
        Me.ButtonAnnulla.Size = New System.Drawing.Size(110, 42)
        Me.ButtonAnnulla.TabIndex = 2
        Me.ButtonAnnulla.Text = "Cancel"
        Me.ButtonAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonAnnulla.UseVisualStyleBackColor = True
        '
        'frmSelezioneLinguaggio
        '
        Me.AcceptButton = Me.ButtonOk
        Me.CancelButton = Me.ButtonAnnulla
        Me.ClientSize = New System.Drawing.Size(260, 150)
        Me.Controls.Add(Me.ListBoxLingue)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonAnnulla)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelezioneLinguaggio"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Language"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListBoxLingue As System.Windows.Forms.ListBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnulla As System.Windows.Forms.Button

End Class
