Partial Class formMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelMELDARELDiscoverTool As System.Windows.Forms.Label
End Class
