<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtUsername = New xPlanToolkit.Windows.Form.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPassword = New xPlanToolkit.Windows.Form.TextBox()
        Me.btnOK = New VellaTix.Controls.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabProfile = New System.Windows.Forms.TabPage()
        Me.btnCheckLogin = New VellaTix.Controls.Button()
        Me.TabPath = New System.Windows.Forms.TabPage()
        Me.txtWelleVel_DirectoryPath = New xPlanToolkit.Windows.Form.SearchDirectoryBox()
        Me.txtServerPath = New xPlanToolkit.Windows.Form.SearchDirectoryBox()
        Me.Label4 = New xPlanToolkit.Windows.Form.Label()
        Me.Label5 = New xPlanToolkit.Windows.Form.Label()
        Me.chkCheckOnLoad = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabProfile.SuspendLayout()
        Me.TabPath.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(74, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Impostazioni"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.options_48
        Me.PictureBox1.Location = New System.Drawing.Point(20, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.SystemColors.Window
        Me.txtUsername.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtUsername.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtUsername.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUsername.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtUsername.Location = New System.Drawing.Point(70, 15)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(140, 20)
        Me.txtUsername.TabIndex = 0
        Me.txtUsername.TextOnEmpty = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Username:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtPassword.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.txtPassword.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPassword.ForeColorOnEmpty = System.Drawing.Color.Gainsboro
        Me.txtPassword.Location = New System.Drawing.Point(70, 41)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(140, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.TextOnEmpty = ""
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(598, 431)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Conferma"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabProfile)
        Me.TabControl1.Controls.Add(Me.TabPath)
        Me.TabControl1.Location = New System.Drawing.Point(20, 74)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(653, 351)
        Me.TabControl1.TabIndex = 1
        '
        'TabProfile
        '
        Me.TabProfile.Controls.Add(Me.btnCheckLogin)
        Me.TabProfile.Controls.Add(Me.txtUsername)
        Me.TabProfile.Controls.Add(Me.Label2)
        Me.TabProfile.Controls.Add(Me.Label3)
        Me.TabProfile.Controls.Add(Me.txtPassword)
        Me.TabProfile.Location = New System.Drawing.Point(4, 22)
        Me.TabProfile.Name = "TabProfile"
        Me.TabProfile.Padding = New System.Windows.Forms.Padding(3)
        Me.TabProfile.Size = New System.Drawing.Size(645, 325)
        Me.TabProfile.TabIndex = 0
        Me.TabProfile.Text = "Dati accesso profilo WEB"
        Me.TabProfile.UseVisualStyleBackColor = True
        '
        'btnCheckLogin
        '
        Me.btnCheckLogin.BackgroundImage = CType(resources.GetObject("btnCheckLogin.BackgroundImage"), System.Drawing.Image)
        Me.btnCheckLogin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCheckLogin.ForeColor = System.Drawing.Color.White
        Me.btnCheckLogin.Location = New System.Drawing.Point(244, 15)
        Me.btnCheckLogin.Name = "btnCheckLogin"
        Me.btnCheckLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckLogin.TabIndex = 8
        Me.btnCheckLogin.Text = "Verifica"
        Me.btnCheckLogin.UseVisualStyleBackColor = True
        '
        'TabPath
        '
        Me.TabPath.Controls.Add(Me.txtWelleVel_DirectoryPath)
        Me.TabPath.Controls.Add(Me.txtServerPath)
        Me.TabPath.Controls.Add(Me.Label4)
        Me.TabPath.Controls.Add(Me.Label5)
        Me.TabPath.Location = New System.Drawing.Point(4, 22)
        Me.TabPath.Name = "TabPath"
        Me.TabPath.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPath.Size = New System.Drawing.Size(645, 325)
        Me.TabPath.TabIndex = 2
        Me.TabPath.Text = "Percorsi"
        Me.TabPath.UseVisualStyleBackColor = True
        '
        'txtWelleVel_DirectoryPath
        '
        Me.txtWelleVel_DirectoryPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWelleVel_DirectoryPath.Description = ""
        Me.txtWelleVel_DirectoryPath.Location = New System.Drawing.Point(107, 63)
        Me.txtWelleVel_DirectoryPath.Name = "txtWelleVel_DirectoryPath"
        Me.txtWelleVel_DirectoryPath.RootFolder = System.Environment.SpecialFolder.Desktop
        Me.txtWelleVel_DirectoryPath.Size = New System.Drawing.Size(532, 44)
        Me.txtWelleVel_DirectoryPath.TabIndex = 14
        '
        'txtServerPath
        '
        Me.txtServerPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServerPath.Description = ""
        Me.txtServerPath.Location = New System.Drawing.Point(107, 13)
        Me.txtServerPath.Name = "txtServerPath"
        Me.txtServerPath.RootFolder = System.Environment.SpecialFolder.Desktop
        Me.txtServerPath.Size = New System.Drawing.Size(532, 44)
        Me.txtServerPath.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "WelleVel:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "WelleVel Server:"
        '
        'chkCheckOnLoad
        '
        Me.chkCheckOnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCheckOnLoad.AutoSize = True
        Me.chkCheckOnLoad.BackColor = System.Drawing.Color.Transparent
        Me.chkCheckOnLoad.Location = New System.Drawing.Point(20, 435)
        Me.chkCheckOnLoad.Name = "chkCheckOnLoad"
        Me.chkCheckOnLoad.Size = New System.Drawing.Size(171, 17)
        Me.chkCheckOnLoad.TabIndex = 2
        Me.chkCheckOnLoad.Text = "Verifica aggiornamenti all'avvio"
        Me.chkCheckOnLoad.UseVisualStyleBackColor = False
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.header_menu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.chkCheckOnLoad)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Options"
        Me.Size = New System.Drawing.Size(688, 467)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabProfile.ResumeLayout(False)
        Me.TabProfile.PerformLayout()
        Me.TabPath.ResumeLayout(False)
        Me.TabPath.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtUsername As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As xPlanToolkit.Windows.Form.TextBox
    Friend WithEvents btnOK As VellaTix.Controls.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabProfile As System.Windows.Forms.TabPage
    Friend WithEvents TabPath As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As xPlanToolkit.Windows.Form.Label
    Friend WithEvents Label5 As xPlanToolkit.Windows.Form.Label
    Friend WithEvents txtWelleVel_DirectoryPath As xPlanToolkit.Windows.Form.SearchDirectoryBox
    Friend WithEvents txtServerPath As xPlanToolkit.Windows.Form.SearchDirectoryBox
    Friend WithEvents chkCheckOnLoad As System.Windows.Forms.CheckBox
    Friend WithEvents btnCheckLogin As VellaTix.Controls.Button
End Class
