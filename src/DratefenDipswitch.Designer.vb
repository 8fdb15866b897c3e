<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DratefenDipswitch
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Dip1 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip1 = New System.Windows.Forms.Label()
        Me.Dip2 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip2 = New System.Windows.Forms.Label()
        Me.Label_Dip4 = New System.Windows.Forms.Label()
        Me.Dip4 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip3 = New System.Windows.Forms.Label()
        Me.Dip3 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip8 = New System.Windows.Forms.Label()
        Me.Dip8 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip7 = New System.Windows.Forms.Label()
        Me.Dip7 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip6 = New System.Windows.Forms.Label()
        Me.Dip6 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip5 = New System.Windows.Forms.Label()
        Me.Dip5 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip16 = New System.Windows.Forms.Label()
        Me.Dip16 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip15 = New System.Windows.Forms.Label()
        Me.Dip15 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip14 = New System.Windows.Forms.Label()
        Me.Dip14 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip13 = New System.Windows.Forms.Label()
        Me.Dip13 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip12 = New System.Windows.Forms.Label()
        Me.Dip12 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip11 = New System.Windows.Forms.Label()
        Me.Dip11 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip10 = New System.Windows.Forms.Label()
        Me.Dip10 = New System.Windows.Forms.PictureBox()
        Me.Label_Dip9 = New System.Windows.Forms.Label()
        Me.Dip9 = New System.Windows.Forms.PictureBox()
        CType(Me.Dip1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dip9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dip1
        '
        Me.Dip1.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip1.Location = New System.Drawing.Point(0, 0)
        Me.Dip1.Name = "Dip1"
        Me.Dip1.Size = New System.Drawing.Size(29, 66)
        Me.Dip1.TabIndex = 0
        Me.Dip1.TabStop = False
        '
        'Label_Dip1
        '
        Me.Label_Dip1.AutoSize = True
        Me.Label_Dip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip1.ForeColor = System.Drawing.Color.White
        Me.Label_Dip1.Location = New System.Drawing.Point(6, 67)
        Me.Label_Dip1.Name = "Label_Dip1"
        Me.Label_Dip1.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip1.TabIndex = 1
        Me.Label_Dip1.Text = "1"
        '
        'Dip2
        '
        Me.Dip2.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip2.Location = New System.Drawing.Point(29, 0)
        Me.Dip2.Name = "Dip2"
        Me.Dip2.Size = New System.Drawing.Size(29, 66)
        Me.Dip2.TabIndex = 2
        Me.Dip2.TabStop = False
        '
        'Label_Dip2
        '
        Me.Label_Dip2.AutoSize = True
        Me.Label_Dip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip2.ForeColor = System.Drawing.Color.White
        Me.Label_Dip2.Location = New System.Drawing.Point(35, 67)
        Me.Label_Dip2.Name = "Label_Dip2"
        Me.Label_Dip2.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip2.TabIndex = 3
        Me.Label_Dip2.Text = "2"
        '
        'Label_Dip4
        '
        Me.Label_Dip4.AutoSize = True
        Me.Label_Dip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip4.ForeColor = System.Drawing.Color.White
        Me.Label_Dip4.Location = New System.Drawing.Point(93, 67)
        Me.Label_Dip4.Name = "Label_Dip4"
        Me.Label_Dip4.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip4.TabIndex = 7
        Me.Label_Dip4.Text = "4"
        '
        'Dip4
        '
        Me.Dip4.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip4.Location = New System.Drawing.Point(87, 0)
        Me.Dip4.Name = "Dip4"
        Me.Dip4.Size = New System.Drawing.Size(29, 66)
        Me.Dip4.TabIndex = 6
        Me.Dip4.TabStop = False
        '
        'Label_Dip3
        '
        Me.Label_Dip3.AutoSize = True
        Me.Label_Dip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip3.ForeColor = System.Drawing.Color.White
        Me.Label_Dip3.Location = New System.Drawing.Point(64, 67)
        Me.Label_Dip3.Name = "Label_Dip3"
        Me.Label_Dip3.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip3.TabIndex = 5
        Me.Label_Dip3.Text = "3"
        '
        'Dip3
        '
        Me.Dip3.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip3.Location = New System.Drawing.Point(58, 0)
        Me.Dip3.Name = "Dip3"
        Me.Dip3.Size = New System.Drawing.Size(29, 66)
        Me.Dip3.TabIndex = 4
        Me.Dip3.TabStop = False
        '
        'Label_Dip8
        '
        Me.Label_Dip8.AutoSize = True
        Me.Label_Dip8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip8.ForeColor = System.Drawing.Color.White
        Me.Label_Dip8.Location = New System.Drawing.Point(209, 67)
        Me.Label_Dip8.Name = "Label_Dip8"
        Me.Label_Dip8.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip8.TabIndex = 15
        Me.Label_Dip8.Text = "8"
        '
        'Dip8
        '
        Me.Dip8.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip8.Location = New System.Drawing.Point(203, 0)
        Me.Dip8.Name = "Dip8"
        Me.Dip8.Size = New System.Drawing.Size(29, 66)
        Me.Dip8.TabIndex = 14
        Me.Dip8.TabStop = False
        '
        'Label_Dip7
        '
        Me.Label_Dip7.AutoSize = True
        Me.Label_Dip7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip7.ForeColor = System.Drawing.Color.White
        Me.Label_Dip7.Location = New System.Drawing.Point(180, 67)
        Me.Label_Dip7.Name = "Label_Dip7"
        Me.Label_Dip7.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip7.TabIndex = 13
        Me.Label_Dip7.Text = "7"
        '
        'Dip7
        '
        Me.Dip7.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip7.Location = New System.Drawing.Point(174, 0)
        Me.Dip7.Name = "Dip7"
        Me.Dip7.Size = New System.Drawing.Size(29, 66)
        Me.Dip7.TabIndex = 12
        Me.Dip7.TabStop = False
        '
        'Label_Dip6
        '
        Me.Label_Dip6.AutoSize = True
        Me.Label_Dip6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip6.ForeColor = System.Drawing.Color.White
        Me.Label_Dip6.Location = New System.Drawing.Point(151, 67)
        Me.Label_Dip6.Name = "Label_Dip6"
        Me.Label_Dip6.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip6.TabIndex = 11
        Me.Label_Dip6.Text = "6"
        '
        'Dip6
        '
        Me.Dip6.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip6.Location = New System.Drawing.Point(145, 0)
        Me.Dip6.Name = "Dip6"
        Me.Dip6.Size = New System.Drawing.Size(29, 66)
        Me.Dip6.TabIndex = 10
        Me.Dip6.TabStop = False
        '
        'Label_Dip5
        '
        Me.Label_Dip5.AutoSize = True
        Me.Label_Dip5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip5.ForeColor = System.Drawing.Color.White
        Me.Label_Dip5.Location = New System.Drawing.Point(122, 67)
        Me.Label_Dip5.Name = "Label_Dip5"
        Me.Label_Dip5.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip5.TabIndex = 9
        Me.Label_Dip5.Text = "5"
        '
        'Dip5
        '
        Me.Dip5.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip5.Location = New System.Drawing.Point(116, 0)
        Me.Dip5.Name = "Dip5"
        Me.Dip5.Size = New System.Drawing.Size(29, 66)
        Me.Dip5.TabIndex = 8
        Me.Dip5.TabStop = False
        '
        'Label_Dip16
        '
        Me.Label_Dip16.AutoSize = True
        Me.Label_Dip16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip16.ForeColor = System.Drawing.Color.White
        Me.Label_Dip16.Location = New System.Drawing.Point(435, 67)
        Me.Label_Dip16.Name = "Label_Dip16"
        Me.Label_Dip16.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip16.TabIndex = 31
        Me.Label_Dip16.Text = "16"
        '
        'Dip16
        '
        Me.Dip16.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip16.Location = New System.Drawing.Point(435, 0)
        Me.Dip16.Name = "Dip16"
        Me.Dip16.Size = New System.Drawing.Size(29, 66)
        Me.Dip16.TabIndex = 30
        Me.Dip16.TabStop = False
        '
        'Label_Dip15
        '
        Me.Label_Dip15.AutoSize = True
        Me.Label_Dip15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip15.ForeColor = System.Drawing.Color.White
        Me.Label_Dip15.Location = New System.Drawing.Point(406, 67)
        Me.Label_Dip15.Name = "Label_Dip15"
        Me.Label_Dip15.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip15.TabIndex = 29
        Me.Label_Dip15.Text = "15"
        '
        'Dip15
        '
        Me.Dip15.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip15.Location = New System.Drawing.Point(406, 0)
        Me.Dip15.Name = "Dip15"
        Me.Dip15.Size = New System.Drawing.Size(29, 66)
        Me.Dip15.TabIndex = 28
        Me.Dip15.TabStop = False
        '
        'Label_Dip14
        '
        Me.Label_Dip14.AutoSize = True
        Me.Label_Dip14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip14.ForeColor = System.Drawing.Color.White
        Me.Label_Dip14.Location = New System.Drawing.Point(377, 67)
        Me.Label_Dip14.Name = "Label_Dip14"
        Me.Label_Dip14.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip14.TabIndex = 27
        Me.Label_Dip14.Text = "14"
        '
        'Dip14
        '
        Me.Dip14.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip14.Location = New System.Drawing.Point(377, 0)
        Me.Dip14.Name = "Dip14"
        Me.Dip14.Size = New System.Drawing.Size(29, 66)
        Me.Dip14.TabIndex = 26
        Me.Dip14.TabStop = False
        '
        'Label_Dip13
        '
        Me.Label_Dip13.AutoSize = True
        Me.Label_Dip13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip13.ForeColor = System.Drawing.Color.White
        Me.Label_Dip13.Location = New System.Drawing.Point(348, 67)
        Me.Label_Dip13.Name = "Label_Dip13"
        Me.Label_Dip13.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip13.TabIndex = 25
        Me.Label_Dip13.Text = "13"
        '
        'Dip13
        '
        Me.Dip13.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip13.Location = New System.Drawing.Point(348, 0)
        Me.Dip13.Name = "Dip13"
        Me.Dip13.Size = New System.Drawing.Size(29, 66)
        Me.Dip13.TabIndex = 24
        Me.Dip13.TabStop = False
        '
        'Label_Dip12
        '
        Me.Label_Dip12.AutoSize = True
        Me.Label_Dip12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip12.ForeColor = System.Drawing.Color.White
        Me.Label_Dip12.Location = New System.Drawing.Point(319, 67)
        Me.Label_Dip12.Name = "Label_Dip12"
        Me.Label_Dip12.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip12.TabIndex = 23
        Me.Label_Dip12.Text = "12"
        '
        'Dip12
        '
        Me.Dip12.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip12.Location = New System.Drawing.Point(319, 0)
        Me.Dip12.Name = "Dip12"
        Me.Dip12.Size = New System.Drawing.Size(29, 66)
        Me.Dip12.TabIndex = 22
        Me.Dip12.TabStop = False
        '
        'Label_Dip11
        '
        Me.Label_Dip11.AutoSize = True
        Me.Label_Dip11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip11.ForeColor = System.Drawing.Color.White
        Me.Label_Dip11.Location = New System.Drawing.Point(290, 67)
        Me.Label_Dip11.Name = "Label_Dip11"
        Me.Label_Dip11.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip11.TabIndex = 21
        Me.Label_Dip11.Text = "11"
        '
        'Dip11
        '
        Me.Dip11.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip11.Location = New System.Drawing.Point(290, 0)
        Me.Dip11.Name = "Dip11"
        Me.Dip11.Size = New System.Drawing.Size(29, 66)
        Me.Dip11.TabIndex = 20
        Me.Dip11.TabStop = False
        '
        'Label_Dip10
        '
        Me.Label_Dip10.AutoSize = True
        Me.Label_Dip10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip10.ForeColor = System.Drawing.Color.White
        Me.Label_Dip10.Location = New System.Drawing.Point(261, 67)
        Me.Label_Dip10.Name = "Label_Dip10"
        Me.Label_Dip10.Size = New System.Drawing.Size(26, 17)
        Me.Label_Dip10.TabIndex = 19
        Me.Label_Dip10.Text = "10"
        '
        'Dip10
        '
        Me.Dip10.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip10.Location = New System.Drawing.Point(261, 0)
        Me.Dip10.Name = "Dip10"
        Me.Dip10.Size = New System.Drawing.Size(29, 66)
        Me.Dip10.TabIndex = 18
        Me.Dip10.TabStop = False
        '
        'Label_Dip9
        '
        Me.Label_Dip9.AutoSize = True
        Me.Label_Dip9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dip9.ForeColor = System.Drawing.Color.White
        Me.Label_Dip9.Location = New System.Drawing.Point(238, 67)
        Me.Label_Dip9.Name = "Label_Dip9"
        Me.Label_Dip9.Size = New System.Drawing.Size(17, 17)
        Me.Label_Dip9.TabIndex = 17
        Me.Label_Dip9.Text = "9"
        '
        'Dip9
        '
        Me.Dip9.Image = Global.EasyZDAQPID.My.Resources.Resources.dip_generic_off
        Me.Dip9.Location = New System.Drawing.Point(232, 0)
        Me.Dip9.Name = "Dip9"
        Me.Dip9.Size = New System.Drawing.Size(29, 66)
        Me.Dip9.TabIndex = 16
        Me.Dip9.TabStop = False
        '
        'DratefenDipswitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Label_Dip16)
        Me.Controls.Add(Me.Dip16)
        Me.Controls.Add(Me.Label_Dip15)
        Me.Controls.Add(Me.Dip15)
        Me.Controls.Add(Me.Label_Dip14)
        Me.Controls.Add(Me.Dip14)
        Me.Controls.Add(Me.Label_Dip13)
        Me.Controls.Add(Me.Dip13)
        Me.Controls.Add(Me.Label_Dip12)
        Me.Controls.Add(Me.Dip12)
        Me.Controls.Add(Me.Label_Dip11)
        Me.Controls.Add(Me.Dip11)
        Me.Controls.Add(Me.Label_Dip10)
        Me.Controls.Add(Me.Dip10)
        Me.Controls.Add(Me.Label_Dip9)
        Me.Controls.Add(Me.Dip9)
        Me.Controls.Add(Me.Label_Dip8)
        Me.Controls.Add(Me.Dip8)
        Me.Controls.Add(Me.Label_Dip7)
        Me.Controls.Add(Me.Dip7)
        Me.Controls.Add(Me.Label_Dip6)
        Me.Controls.Add(Me.Dip6)
        Me.Controls.Add(Me.Label_Dip5)
        Me.Controls.Add(Me.Dip5)
        Me.Controls.Add(Me.Label_Dip4)
        Me.Controls.Add(Me.Dip4)
        Me.Controls.Add(Me.Label_Dip3)
        Me.Controls.Add(Me.Dip3)
        Me.Controls.Add(Me.Label_Dip2)
        Me.Controls.Add(Me.Dip2)
        Me.Controls.Add(Me.Label_Dip1)
        Me.Controls.Add(Me.Dip1)
        Me.Name = "DratefenDipswitch"
        Me.Size = New System.Drawing.Size(464, 84)
        CType(Me.Dip1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dip9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Dip1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip1 As System.Windows.Forms.Label
    Friend WithEvents Dip2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip2 As System.Windows.Forms.Label
    Friend WithEvents Label_Dip4 As System.Windows.Forms.Label
    Friend WithEvents Dip4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip3 As System.Windows.Forms.Label
    Friend WithEvents Dip3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip8 As System.Windows.Forms.Label
    Friend WithEvents Dip8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip7 As System.Windows.Forms.Label
    Friend WithEvents Dip7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip6 As System.Windows.Forms.Label
    Friend WithEvents Dip6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip5 As System.Windows.Forms.Label
    Friend WithEvents Dip5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip16 As System.Windows.Forms.Label
    Friend WithEvents Dip16 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip15 As System.Windows.Forms.Label
    Friend WithEvents Dip15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip14 As System.Windows.Forms.Label
    Friend WithEvents Dip14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip13 As System.Windows.Forms.Label
    Friend WithEvents Dip13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip12 As System.Windows.Forms.Label
    Friend WithEvents Dip12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip11 As System.Windows.Forms.Label
    Friend WithEvents Dip11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip10 As System.Windows.Forms.Label
    Friend WithEvents Dip10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Dip9 As System.Windows.Forms.Label
    Friend WithEvents Dip9 As System.Windows.Forms.PictureBox

End Class
