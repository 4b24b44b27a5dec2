Partial Class PluginBuilder
    Inherits System.Windows.Forms.Form

#Region "Methods & Points"
#End Region
#Region "Maps Window"
#End Region
#Region "Installer Options"
#End Region
#Region "About MOD"
#End Region
#Region "Package MOD"
#End Region
End Class
