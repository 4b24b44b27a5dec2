Partial Class PluginBuilder
    Inherits System.Windows.Forms.Form

End Class
