Imports valrotix.[shared].win
Namespace valrotix.app.[shared]
Partial Class frmSubCatParamDef
    Inherits frmMax

    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btnDelParam As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddParam As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
End Class
End Namespace
