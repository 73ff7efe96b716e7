Namespace valrotix.app.shared
Partial Class frmSubCatParamDef
    Inherits valrotix.shared.win.frmMax

    Friend WithEvents UltraTabControl5 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl3 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlXMLVList1 As valrotix.shared.win.ctlXMLVList
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlXMLVList2 As valrotix.shared.win.ctlXMLVList
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlXMLVList3 As valrotix.shared.win.ctlXMLVList
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlXMLVList4 As valrotix.shared.win.ctlXMLVList
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents CtlXMLVList5 As valrotix.shared.win.ctlXMLVList
    Friend WithEvents PanelPrm As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_sName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblS As System.Windows.Forms.Label
    Friend WithEvents txt_pname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_zName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents txt_yName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblY As System.Windows.Forms.Label
    Friend WithEvents txt_xName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_vyname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txt_vxName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents UGridParam As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnDelParam As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddParam As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelDesParam1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_pDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_zDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmb_yDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_xDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt_sFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmb_sDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txt_pFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_zFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_yFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_xFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmb_pDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_zDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_yDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_xDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PanelDesParam2 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txt_vyFixedValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_vxfixedvalue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmb_vyDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_vxDesTableColID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_vyDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmb_vxDesParamID As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
End Namespace
