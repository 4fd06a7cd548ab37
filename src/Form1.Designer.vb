Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ImgDigital1 = New System.Windows.Forms.PictureBox
        Me.ImgDigital2 = New System.Windows.Forms.PictureBox
        Me.btnCapture = New System.Windows.Forms.Button
        Me.lblMatricula = New System.Windows.Forms.Label
        Me.btnVerify = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkMaster = New System.Windows.Forms.CheckBox
        Me.eMatricula = New System.Windows.Forms.TextBox
        Me.btnCaptureCont = New System.Windows.Forms.Button
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnCarregar = New System.Windows.Forms.Button
        Me.btnProcurar = New System.Windows.Forms.Button
        Me.btnDefault = New System.Windows.Forms.Button
        CType(Me.ImgDigital1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgDigital2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgDigital1
        '
        Me.ImgDigital1.BackColor = System.Drawing.SystemColors.Control
        Me.ImgDigital1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgDigital1.Location = New System.Drawing.Point(26, 12)
        Me.ImgDigital1.Name = "ImgDigital1"
        Me.ImgDigital1.Size = New System.Drawing.Size(120, 120)
        Me.ImgDigital1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgDigital1.TabIndex = 57
        Me.ImgDigital1.TabStop = False
        '
        'ImgDigital2
        '
        Me.ImgDigital2.BackColor = System.Drawing.SystemColors.Control
        Me.ImgDigital2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgDigital2.Location = New System.Drawing.Point(174, 12)
        Me.ImgDigital2.Name = "ImgDigital2"
        Me.ImgDigital2.Size = New System.Drawing.Size(120, 120)
        Me.ImgDigital2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgDigital2.TabIndex = 58
        Me.ImgDigital2.TabStop = False
        '
        'btnCapture
        '
        Me.btnCapture.Location = New System.Drawing.Point(44, 155)
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.Size = New System.Drawing.Size(75, 23)
        Me.btnCapture.TabIndex = 59
        Me.btnCapture.Text = "Capture"
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Location = New System.Drawing.Point(6, 16)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(52, 13)
        Me.lblMatricula.TabIndex = 60
        Me.lblMatricula.Text = "Matrícula"
        '
        'btnVerify
        '
        Me.btnVerify.Enabled = False
        Me.btnVerify.Location = New System.Drawing.Point(202, 155)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 23)
        Me.btnVerify.TabIndex = 61
        Me.btnVerify.Text = "Verify"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkMaster)
        Me.GroupBox1.Controls.Add(Me.eMatricula)
        Me.GroupBox1.Controls.Add(Me.lblMatricula)
        Me.GroupBox1.Location = New System.Drawing.Point(321, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 120)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Determinando usuário"
        '
        'chkMaster
        '
        Me.chkMaster.AutoSize = True
        Me.chkMaster.Location = New System.Drawing.Point(9, 97)
        Me.chkMaster.Name = "chkMaster"
        Me.chkMaster.Size = New System.Drawing.Size(58, 17)
        Me.chkMaster.TabIndex = 63
        Me.chkMaster.Text = "Master"
        Me.chkMaster.UseVisualStyleBackColor = True
        '
        'eMatricula
        '
        Me.eMatricula.Location = New System.Drawing.Point(46, 53)
        Me.eMatricula.Name = "eMatricula"
        Me.eMatricula.Size = New System.Drawing.Size(137, 20)
        Me.eMatricula.TabIndex = 62
        '
        'btnCaptureCont
        '
        Me.btnCaptureCont.Location = New System.Drawing.Point(44, 197)
        Me.btnCaptureCont.Name = "btnCaptureCont"
        Me.btnCaptureCont.Size = New System.Drawing.Size(75, 34)
        Me.btnCaptureCont.TabIndex = 64
        Me.btnCaptureCont.Text = "Capture Continuous"
        Me.btnCaptureCont.UseVisualStyleBackColor = True
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 253)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(544, 22)
        Me.StatusStrip.TabIndex = 65
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'btnCarregar
        '
        Me.btnCarregar.Enabled = False
        Me.btnCarregar.Location = New System.Drawing.Point(321, 155)
        Me.btnCarregar.Name = "btnCarregar"
        Me.btnCarregar.Size = New System.Drawing.Size(75, 23)
        Me.btnCarregar.TabIndex = 66
        Me.btnCarregar.Text = "Carregar"
        Me.btnCarregar.UseVisualStyleBackColor = True
        '
        'btnProcurar
        '
        Me.btnProcurar.Enabled = False
        Me.btnProcurar.Location = New System.Drawing.Point(446, 155)
        Me.btnProcurar.Name = "btnProcurar"
        Me.btnProcurar.Size = New System.Drawing.Size(75, 23)
        Me.btnProcurar.TabIndex = 67
        Me.btnProcurar.Text = "Procurar"
        Me.btnProcurar.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(202, 203)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 23)
        Me.btnDefault.TabIndex = 68
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 275)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnProcurar)
        Me.Controls.Add(Me.btnCarregar)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.btnCaptureCont)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.btnCapture)
        Me.Controls.Add(Me.ImgDigital1)
        Me.Controls.Add(Me.ImgDigital2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hamster"
        CType(Me.ImgDigital1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgDigital2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImgDigital1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgDigital2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCapture As System.Windows.Forms.Button
    Friend WithEvents lblMatricula As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents eMatricula As System.Windows.Forms.TextBox
    Friend WithEvents chkMaster As System.Windows.Forms.CheckBox
    Friend WithEvents btnCaptureCont As System.Windows.Forms.Button
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnCarregar As System.Windows.Forms.Button
    Friend WithEvents btnProcurar As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents btnVerify As System.Windows.Forms.Button

End Class
