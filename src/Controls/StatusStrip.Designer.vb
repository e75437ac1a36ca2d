Namespace Controls
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class StatusStrip
        Inherits System.Windows.Forms.StatusStrip

    End Class
End Namespace
