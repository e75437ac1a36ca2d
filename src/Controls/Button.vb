Namespace Controls
    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Sub New()
            MyBase.New()

            ' Same toolbar look as Controls.StatusStrip: white text on the menu background.
            Me.BackgroundImage = My.Resources.Form_Menu_Toolbar_Background
            Me.ForeColor = Color.White
        End Sub
    End Class
End Namespace
