Partial Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MdlGeneralesEX.MFB

    Friend WithEvents grpEncabezado As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lstCodigos As System.Windows.Forms.ListView
    Friend WithEvents codigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpFechaDeCreacion As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtEstado As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEmisor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCodigo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BSPuertos As System.Windows.Forms.BindingSource
    Friend WithEvents BSMuelles As System.Windows.Forms.BindingSource
    Friend WithEvents DS_Auxiliar1 As DS_Auxiliar
    Friend WithEvents PUERTOSBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DSAuxiliar1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PUERTOSBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents PUERTOSBindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpDetalle As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtCarta As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCapitan As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dtpFechaZarpe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cmbMuelles As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmbPuertos As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtBandera As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPasajerosPuerto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCarta As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtRfc As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDireccionFac As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNombreFac As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFreshWater As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCombustible As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDisel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEslora As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtNumTripulantes As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMatricula As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel

End Class
