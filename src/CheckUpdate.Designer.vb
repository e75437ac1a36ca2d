<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckUpdate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckUpdate))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnCheck = New System.Windows.Forms.LinkLabel()
        Me.btnDone = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.lvLibrary = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.btnSelectAll = New System.Windows.Forms.LinkLabel()
        Me.btnDeselectAll = New System.Windows.Forms.LinkLabel()
        Me.StatusStrip1 = New VellaTix.Controls.StatusStrip()
        Me.pbAction = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblAction = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCount = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(112, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Aggiornamenti"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.VellaTix.My.Resources.Resources.update
        Me.PictureBox1.Location = New System.Drawing.Point(20, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Location = New System.Drawing.Point(17, 85)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(239, 13)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Verifica se sono presenti aggiornamenti disponibili"
        '
        'btnCheck
        '
        Me.btnCheck.AutoSize = True
        Me.btnCheck.BackColor = System.Drawing.Color.Transparent
        Me.btnCheck.Location = New System.Drawing.Point(303, 85)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(41, 13)
        Me.btnCheck.TabIndex = 6
        Me.btnCheck.TabStop = True
        Me.btnCheck.Text = "verifica"
        '
        'btnDone
        '
        Me.btnDone.AutoSize = True
        Me.btnDone.BackColor = System.Drawing.Color.Transparent
        Me.btnDone.Enabled = False
        Me.btnDone.Location = New System.Drawing.Point(444, 85)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(85, 13)
        Me.btnDone.TabIndex = 7
        Me.btnDone.TabStop = True
        Me.btnDone.Text = "scarica e installa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(17, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Aggiornamenti:"
        '
        'imgList
        '
        Me.imgList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgList.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvLibrary
        '
        Me.lvLibrary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvLibrary.CheckBoxes = True
        Me.lvLibrary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader7, Me.ColumnHeader2, Me.ColumnHeader6})
        Me.lvLibrary.FullRowSelect = True
        Me.lvLibrary.GridLines = True
        Me.lvLibrary.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvLibrary.LargeImageList = Me.imgList
        Me.lvLibrary.Location = New System.Drawing.Point(20, 138)
        Me.lvLibrary.MultiSelect = False
        Me.lvLibrary.Name = "lvLibrary"
        Me.lvLibrary.Size = New System.Drawing.Size(763, 308)
        Me.lvLibrary.SmallImageList = Me.imgList
        Me.lvLibrary.TabIndex = 9
        Me.lvLibrary.UseCompatibleStateImageBehavior = False
        Me.lvLibrary.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Data"
        Me.ColumnHeader8.Width = 146
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Entità nome"
        Me.ColumnHeader1.Width = 96
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Entità descrizione"
        Me.ColumnHeader5.Width = 183
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Descrizione"
        Me.ColumnHeader7.Width = 224
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Versione"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tipo"
        Me.ColumnHeader6.Width = 87
        '
        'pb
        '
        Me.pb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pb.Location = New System.Drawing.Point(20, 450)
        Me.pb.MarqueeAnimationSpeed = 10
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(763, 23)
        Me.pb.TabIndex = 11
        '
        'EventLog1
        '
        Me.EventLog1.Log = "Application"
        Me.EventLog1.Source = "WelleVel Update"
        Me.EventLog1.SynchronizingObject = Me
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoSize = True
        Me.btnSelectAll.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectAll.Enabled = False
        Me.btnSelectAll.Location = New System.Drawing.Point(100, 122)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(71, 13)
        Me.btnSelectAll.TabIndex = 12
        Me.btnSelectAll.TabStop = True
        Me.btnSelectAll.Text = "seleziona tutti"
        '
        'btnDeselectAll
        '
        Me.btnDeselectAll.AutoSize = True
        Me.btnDeselectAll.BackColor = System.Drawing.Color.Transparent
        Me.btnDeselectAll.Enabled = False
        Me.btnDeselectAll.Location = New System.Drawing.Point(198, 122)
        Me.btnDeselectAll.Name = "btnDeselectAll"
        Me.btnDeselectAll.Size = New System.Drawing.Size(83, 13)
        Me.btnDeselectAll.TabIndex = 13
        Me.btnDeselectAll.TabStop = True
        Me.btnDeselectAll.Text = "deseleziona tutti"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.ForeColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbAction, Me.lblAction, Me.lblCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 478)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pbAction
        '
        Me.pbAction.Name = "pbAction"
        Me.pbAction.Size = New System.Drawing.Size(100, 16)
        Me.pbAction.Visible = False
        '
        'lblAction
        '
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(558, 17)
        Me.lblAction.Spring = True
        Me.lblAction.Text = "Pronto"
        Me.lblAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCount
        '
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(94, 17)
        Me.lblCount.Text = "0 aggiornamenti"
        '
        'CheckUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.VellaTix.My.Resources.Resources.header_menu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.btnDeselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lvLibrary)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnCheck)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "CheckUpdate"
        Me.Size = New System.Drawing.Size(800, 500)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnCheck As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDone As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents lvLibrary As System.Windows.Forms.ListView
    Friend WithEvents StatusStrip1 As VellaTix.Controls.StatusStrip
    Friend WithEvents lblAction As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbAction As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents btnDeselectAll As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSelectAll As System.Windows.Forms.LinkLabel

End Class
