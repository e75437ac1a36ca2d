<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlButton = New System.Windows.Forms.Panel
        Me.btnOptions = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pnlUpdateType = New System.Windows.Forms.Panel
        Me.lblUpdateType = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnRecoveryPoint = New System.Windows.Forms.LinkLabel
        Me.btnHistory = New System.Windows.Forms.LinkLabel
        Me.btnCheck = New System.Windows.Forms.LinkLabel
        Me.btnEntity = New System.Windows.Forms.LinkLabel
        Me.btnProfile = New System.Windows.Forms.LinkLabel
        Me.pnlBody = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlButton.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUpdateType.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlButton.BackgroundImage = My.Resources.Resources.header_menu
        Me.pnlButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlButton.Controls.Add(Me.btnOptions)
        Me.pnlButton.Controls.Add(Me.PictureBox2)
        Me.pnlButton.Controls.Add(Me.pnlUpdateType)
        Me.pnlButton.Controls.Add(Me.btnRecoveryPoint)
        Me.pnlButton.Controls.Add(Me.btnHistory)
        Me.pnlButton.Controls.Add(Me.btnCheck)
        Me.pnlButton.Controls.Add(Me.btnEntity)
        Me.pnlButton.Controls.Add(Me.btnProfile)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButton.Location = New System.Drawing.Point(0, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(130, 550)
        Me.pnlButton.TabIndex = 0
        '
        'btnOptions
        '
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Image = My.Resources.Resources.Options
        Me.btnOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOptions.Location = New System.Drawing.Point(12, 160)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnOptions.Size = New System.Drawing.Size(112, 20)
        Me.btnOptions.TabIndex = 5
        Me.btnOptions.TabStop = True
        Me.btnOptions.Text = "Impostazioni"
        Me.btnOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.x_PLAN_logo
        Me.PictureBox2.Location = New System.Drawing.Point(9, 385)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(112, 115)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'pnlUpdateType
        '
        Me.pnlUpdateType.BackColor = System.Drawing.Color.Transparent
        Me.pnlUpdateType.Controls.Add(Me.lblUpdateType)
        Me.pnlUpdateType.Controls.Add(Me.Label2)
        Me.pnlUpdateType.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUpdateType.Location = New System.Drawing.Point(0, 515)
        Me.pnlUpdateType.Name = "pnlUpdateType"
        Me.pnlUpdateType.Size = New System.Drawing.Size(130, 35)
        Me.pnlUpdateType.TabIndex = 5
        '
        'lblUpdateType
        '
        Me.lblUpdateType.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdateType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUpdateType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateType.ForeColor = System.Drawing.Color.White
        Me.lblUpdateType.Location = New System.Drawing.Point(0, 13)
        Me.lblUpdateType.Name = "lblUpdateType"
        Me.lblUpdateType.Size = New System.Drawing.Size(130, 22)
        Me.lblUpdateType.TabIndex = 4
        Me.lblUpdateType.Text = "Tipo di installazione"
        Me.lblUpdateType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tipo di installazione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRecoveryPoint
        '
        Me.btnRecoveryPoint.BackColor = System.Drawing.Color.Transparent
        Me.btnRecoveryPoint.Image = My.Resources.Resources.recovery
        Me.btnRecoveryPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecoveryPoint.Location = New System.Drawing.Point(12, 130)
        Me.btnRecoveryPoint.Name = "btnRecoveryPoint"
        Me.btnRecoveryPoint.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnRecoveryPoint.Size = New System.Drawing.Size(112, 20)
        Me.btnRecoveryPoint.TabIndex = 4
        Me.btnRecoveryPoint.TabStop = True
        Me.btnRecoveryPoint.Text = "Punti di ripristino"
        Me.btnRecoveryPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnHistory
        '
        Me.btnHistory.BackColor = System.Drawing.Color.Transparent
        Me.btnHistory.Image = My.Resources.Resources.file_temp
        Me.btnHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory.Location = New System.Drawing.Point(12, 100)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnHistory.Size = New System.Drawing.Size(112, 20)
        Me.btnHistory.TabIndex = 3
        Me.btnHistory.TabStop = True
        Me.btnHistory.Text = "Cronologia"
        Me.btnHistory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCheck
        '
        Me.btnCheck.BackColor = System.Drawing.Color.Transparent
        Me.btnCheck.Image = My.Resources.Resources.update_small
        Me.btnCheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCheck.Location = New System.Drawing.Point(12, 70)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnCheck.Size = New System.Drawing.Size(112, 20)
        Me.btnCheck.TabIndex = 2
        Me.btnCheck.TabStop = True
        Me.btnCheck.Text = "Aggiornamenti"
        Me.btnCheck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEntity
        '
        Me.btnEntity.BackColor = System.Drawing.Color.Transparent
        Me.btnEntity.Image = My.Resources.Resources.install
        Me.btnEntity.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntity.Location = New System.Drawing.Point(12, 40)
        Me.btnEntity.Name = "btnEntity"
        Me.btnEntity.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnEntity.Size = New System.Drawing.Size(112, 20)
        Me.btnEntity.TabIndex = 1
        Me.btnEntity.TabStop = True
        Me.btnEntity.Text = "Entità installate"
        Me.btnEntity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnProfile
        '
        Me.btnProfile.BackColor = System.Drawing.Color.Transparent
        Me.btnProfile.Image = My.Resources.Resources.home
        Me.btnProfile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProfile.Location = New System.Drawing.Point(12, 10)
        Me.btnProfile.Name = "btnProfile"
        Me.btnProfile.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnProfile.Size = New System.Drawing.Size(112, 20)
        Me.btnProfile.TabIndex = 0
        Me.btnProfile.TabStop = True
        Me.btnProfile.Text = "Profilo personale"
        Me.btnProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBody
        '
        Me.pnlBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBody.BackgroundImage = My.Resources.Resources.header_menu
        Me.pnlBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBody.Controls.Add(Me.lblVersion)
        Me.pnlBody.Controls.Add(Me.PictureBox1)
        Me.pnlBody.Controls.Add(Me.Label1)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(130, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(820, 550)
        Me.pnlBody.TabIndex = 1
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Location = New System.Drawing.Point(376, 350)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(48, 13)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Versione"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.update
        Me.PictureBox1.Location = New System.Drawing.Point(336, 195)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(350, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 62)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WelleVel Update"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 550)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelleVel Update"
        Me.pnlButton.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUpdateType.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents btnRecoveryPoint As System.Windows.Forms.LinkLabel
    Friend WithEvents btnHistory As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCheck As System.Windows.Forms.LinkLabel
    Friend WithEvents btnEntity As System.Windows.Forms.LinkLabel
    Friend WithEvents btnProfile As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlUpdateType As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUpdateType As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptions As System.Windows.Forms.LinkLabel

End Class
