Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents frmKnotenEingabe_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents tabEingabe As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabGeometrie As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabVorgaben As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabVerkehrsstroeme As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabEinzelstroeme As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabZusammenfassung As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents butBerechnen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butDrucken As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butSchreiben As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butBeenden As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butStandard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents timStart As System.Windows.Forms.Timer
    Friend WithEvents colMN95 As System.Windows.Forms.ColumnHeader

End Class
