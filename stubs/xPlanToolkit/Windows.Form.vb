' Stand-in for the maker's xPlanToolkit library (not served by any registry): the Windows Forms
' members that WelleVel Update calls, written on plain Windows Forms.

Namespace Windows.Form.SplashScreen
    ''' <summary>A borderless start window with the product's name that closes by itself.</summary>
    Public Class Dialog
        Public Shared Sub Show()
            Dim splash As New Global.System.Windows.Forms.Form With {
                .FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterScreen,
                .Size = New Size(360, 120), .BackColor = Color.White, .ShowInTaskbar = False, .TopMost = True}
            splash.Controls.Add(New Global.System.Windows.Forms.Label With {
                .Text = Application.ProductName & vbNewLine & "ver. " & Application.ProductVersion,
                .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                .Font = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold)})
            Dim closer As New Timer With {.Interval = 2000}
            AddHandler closer.Tick, Sub()
                                        closer.Dispose()
                                        splash.Close()
                                    End Sub
            splash.Show()
            closer.Start()
        End Sub
    End Class
End Namespace

Namespace Windows.Form.MessageBox
    ''' <summary>Modal message boxes with the toolkit's own icon names.</summary>
    Public Class Dialog
        Public Enum Icon
            Question
            Information
            [Error]
            [Stop]
        End Enum

        Public Shared Function Show(ByVal ex As Exception) As DialogResult
            Return Show(ex.Message, "Errore...", MessageBoxButtons.OK, Icon.Error)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As Icon) As DialogResult
            Dim boxIcon As MessageBoxIcon = [Enum].Parse(GetType(MessageBoxIcon), icon.ToString())
            Return Global.System.Windows.Forms.MessageBox.Show(text, caption, buttons, boxIcon)
        End Function
    End Class
End Namespace

Namespace Windows.Form
    ''' <summary>A text box that takes one back colour while it has the focus and another after.</summary>
    Public Class TextBox
        Inherits Global.System.Windows.Forms.TextBox

        Public Property BackColor_OnEnter As Color = SystemColors.Window
        Public Property BackColor_OnLeave As Color = SystemColors.Window
        ''' <summary>Colour and text of a hint for an empty box; the program sets no hint, so none is drawn.</summary>
        Public Property ForeColorOnEmpty As Color = Color.Gainsboro
        Public Property TextOnEmpty As String = String.Empty

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            Me.BackColor = BackColor_OnEnter
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Me.BackColor = BackColor_OnLeave
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>A label with a one-pixel border in BorderColor.</summary>
    Public Class Label
        Inherits Global.System.Windows.Forms.Label

        Public Property BorderColor As Color = Color.Black

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, BorderColor, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A folder path box with a button that browses for the folder.</summary>
    Public Class SearchDirectoryBox
        Inherits UserControl

        Private ReadOnly txtPath As New Global.System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly btnBrowse As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 30}

        Public Property Description As String = String.Empty
        Public Property RootFolder As Environment.SpecialFolder = Environment.SpecialFolder.Desktop

        Public Sub New()
            Me.Controls.Add(txtPath)
            Me.Controls.Add(btnBrowse)
            AddHandler btnBrowse.Click, AddressOf Browse
        End Sub

        <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return txtPath.Text
            End Get
            Set(ByVal value As String)
                txtPath.Text = value
            End Set
        End Property

        Private Sub Browse(ByVal sender As Object, ByVal e As EventArgs)
            Using dialog As New FolderBrowserDialog With {.Description = Description, .RootFolder = RootFolder, .SelectedPath = Me.Text}
                If dialog.ShowDialog(Me) = DialogResult.OK Then Me.Text = dialog.SelectedPath
            End Using
        End Sub
    End Class

    ''' <summary>A list view item that carries a value beside its text.</summary>
    Public Class ListViewItem
        Inherits Global.System.Windows.Forms.ListViewItem

        Public Property Value As Object
    End Class
End Namespace
