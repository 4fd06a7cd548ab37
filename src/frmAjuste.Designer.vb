<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAjuste
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.lblBrilho = New System.Windows.Forms.Label
        Me.tbarBrilho = New System.Windows.Forms.TrackBar
        Me.tbarSensibilidade = New System.Windows.Forms.TrackBar
        Me.lblSensibilidade = New System.Windows.Forms.Label
        CType(Me.tbarBrilho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbarSensibilidade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBrilho
        '
        Me.lblBrilho.AutoSize = True
        Me.lblBrilho.Location = New System.Drawing.Point(12, 9)
        Me.lblBrilho.Name = "lblBrilho"
        Me.lblBrilho.Size = New System.Drawing.Size(33, 13)
        Me.lblBrilho.TabIndex = 0
        Me.lblBrilho.Text = "Brilho"
        '
        'tbarBrilho
        '
        Me.tbarBrilho.Location = New System.Drawing.Point(12, 37)
        Me.tbarBrilho.Maximum = 255
        Me.tbarBrilho.Name = "tbarBrilho"
        Me.tbarBrilho.Size = New System.Drawing.Size(242, 45)
        Me.tbarBrilho.TabIndex = 1
        '
        'tbarSensibilidade
        '
        Me.tbarSensibilidade.Location = New System.Drawing.Point(15, 131)
        Me.tbarSensibilidade.Maximum = 7
        Me.tbarSensibilidade.Name = "tbarSensibilidade"
        Me.tbarSensibilidade.Size = New System.Drawing.Size(239, 45)
        Me.tbarSensibilidade.TabIndex = 2
        '
        'lblSensibilidade
        '
        Me.lblSensibilidade.AutoSize = True
        Me.lblSensibilidade.Location = New System.Drawing.Point(12, 106)
        Me.lblSensibilidade.Name = "lblSensibilidade"
        Me.lblSensibilidade.Size = New System.Drawing.Size(69, 13)
        Me.lblSensibilidade.TabIndex = 3
        Me.lblSensibilidade.Text = "Sensibilidade"
        '
        'frmAjuste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 211)
        Me.Controls.Add(Me.lblSensibilidade)
        Me.Controls.Add(Me.tbarSensibilidade)
        Me.Controls.Add(Me.tbarBrilho)
        Me.Controls.Add(Me.lblBrilho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAjuste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAjuste"
        CType(Me.tbarBrilho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbarSensibilidade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBrilho As System.Windows.Forms.Label
    Friend WithEvents tbarBrilho As System.Windows.Forms.TrackBar
    Friend WithEvents tbarSensibilidade As System.Windows.Forms.TrackBar
    Friend WithEvents lblSensibilidade As System.Windows.Forms.Label
End Class
