' Sets a toolbar background image, hides the sizing grip and uses white text on this status strip.
Imports System.Drawing.Drawing2D

Namespace Controls
    Public Class StatusStrip

        Public Sub New()
            MyBase.New()


            Me.BackgroundImage = My.Resources.Form_Menu_Toolbar_Background

            Me.SizingGrip = False
            Me.ForeColor = Color.White
        End Sub
    End Class
End Namespace
