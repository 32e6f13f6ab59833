Partial Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EMP_REMOLCADORES", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NOMBRE")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("RECINTO")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("MUELLES", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MUELLE")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NOMBRE")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LONGITUD")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PROFUNDIDAD")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AREA")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EXCENTOATRAQUE")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EXCENTOCABOTAJE")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EXCENTOPUERTO")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EXCENTODESC")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OBS")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MUELLEREF")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("STATUS")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TIPOMUELLE")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("COORD")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("INDICEMUELLE")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CBAJA")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("PUERTOS", -1)
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PUERTO")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NOM_PUERTO")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PAIS")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PUERTOM3")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim segmentedDigitalGauge1 As Infragistics.UltraGauge.Resources.SegmentedDigitalGauge = New Infragistics.UltraGauge.Resources.SegmentedDigitalGauge
        Dim solidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim solidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim strokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim solidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grpDetalle = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtCodigoSalida = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lbCodigo = New Infragistics.Win.Misc.UltraLabel
        Me.cmbRemolcadores = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.DS_Auxiliar1 = New DS_Auxiliar
        Me.txtCaladoPopa = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtCaladoProa = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNota = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.totalCarga = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.totalPasajeros = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCapitan = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.dtpFechaZarpe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.cmbMuelles = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCargaPuerto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPasajerosPuerto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbPuertos = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtBandera = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtRfc = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.txtDireccionFac = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNombreFac = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFreshWater = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCombustible = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtDisel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtEslora = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtNumTripulantes = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMatricula = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.txtTRN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtBuque = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.buscaPatente = New Infragistics.Win.Misc.UltraButton
        Me.txtTRB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtVID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UcArchivos1 = New MdlGeneralesEX.ucArchivos
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtImporte = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.txtNombre = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.txtEdo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel
        Me.txtRefAlfa = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel
        Me.txtArchivo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCiudad = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.txtTelefono = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCp = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.txtColonia = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.txtDomicilio = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.txtRfcFacturacion = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFac = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel50 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNidCarta = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCarta = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnCarta = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.lblFechadeFondeo = New Infragistics.Win.Misc.UltraLabel
        Me.txtFechaSalida = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.grpEncabezado = New Infragistics.Win.Misc.UltraGroupBox
        Me.lstCodigos = New System.Windows.Forms.ListView
        Me.codigo = New System.Windows.Forms.ColumnHeader
        Me.dtpFechaDeCreacion = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtEstado = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.txtEmisor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.txtCodigo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.PUERTOSBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSAuxiliar1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnVerDocumento = New Infragistics.Win.Misc.UltraButton
        Me.BSPuertos = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSMuelles = New System.Windows.Forms.BindingSource(Me.components)
        Me.PUERTOSBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PUERTOSBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BSRemolcadores = New System.Windows.Forms.BindingSource(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtref = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.errorProviderForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grpDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDetalle.SuspendLayout()
        CType(Me.txtCodigoSalida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRemolcadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_Auxiliar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaladoPopa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaladoProa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.totalCarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.totalPasajeros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCapitan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaZarpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMuelles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtCargaPuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasajerosPuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBandera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtRfc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccionFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreshWater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCombustible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEslora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumTripulantes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMatricula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTRB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtImporte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefAlfa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArchivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRfcFacturacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNidCarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechaSalida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEncabezado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEncabezado.SuspendLayout()
        CType(Me.dtpFechaDeCreacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmisor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PUERTOSBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSAuxiliar1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.BSPuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSMuelles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PUERTOSBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PUERTOSBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSRemolcadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtref, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarraSuperior1
        '
        Me.BarraSuperior1.Size = New System.Drawing.Size(730, 42)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grpDetalle)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(658, 404)
        '
        'grpDetalle
        '
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.YellowGreen
        Appearance1.BorderColor2 = System.Drawing.Color.White
        Appearance1.BorderColor3DBase = System.Drawing.Color.Honeydew
        Me.grpDetalle.Appearance = Appearance1
        Me.grpDetalle.Controls.Add(Me.txtCodigoSalida)
        Me.grpDetalle.Controls.Add(Me.lbCodigo)
        Me.grpDetalle.Controls.Add(Me.cmbRemolcadores)
        Me.grpDetalle.Controls.Add(Me.txtCaladoPopa)
        Me.grpDetalle.Controls.Add(Me.txtCaladoProa)
        Me.grpDetalle.Controls.Add(Me.UltraLabel36)
        Me.grpDetalle.Controls.Add(Me.UltraLabel35)
        Me.grpDetalle.Controls.Add(Me.UltraLabel30)
        Me.grpDetalle.Controls.Add(Me.txtNota)
        Me.grpDetalle.Controls.Add(Me.UltraLabel32)
        Me.grpDetalle.Controls.Add(Me.UltraGroupBox2)
        Me.grpDetalle.Controls.Add(Me.txtCapitan)
        Me.grpDetalle.Controls.Add(Me.dtpFechaZarpe)
        Me.grpDetalle.Controls.Add(Me.cmbMuelles)
        Me.grpDetalle.Controls.Add(Me.UltraGroupBox1)
        Me.grpDetalle.Controls.Add(Me.cmbPuertos)
        Me.grpDetalle.Controls.Add(Me.txtBandera)
        Me.grpDetalle.Controls.Add(Me.UltraLabel10)
        Me.grpDetalle.Controls.Add(Me.UltraLabel6)
        Me.grpDetalle.Controls.Add(Me.UltraGroupBox3)
        Me.grpDetalle.Controls.Add(Me.txtFreshWater)
        Me.grpDetalle.Controls.Add(Me.UltraLabel13)
        Me.grpDetalle.Controls.Add(Me.txtCombustible)
        Me.grpDetalle.Controls.Add(Me.txtDisel)
        Me.grpDetalle.Controls.Add(Me.txtEslora)
        Me.grpDetalle.Controls.Add(Me.txtNumTripulantes)
        Me.grpDetalle.Controls.Add(Me.UltraLabel21)
        Me.grpDetalle.Controls.Add(Me.UltraLabel20)
        Me.grpDetalle.Controls.Add(Me.UltraLabel19)
        Me.grpDetalle.Controls.Add(Me.txtMatricula)
        Me.grpDetalle.Controls.Add(Me.UltraLabel25)
        Me.grpDetalle.Controls.Add(Me.txtTRN)
        Me.grpDetalle.Controls.Add(Me.UltraLabel1)
        Me.grpDetalle.Controls.Add(Me.txtBuque)
        Me.grpDetalle.Controls.Add(Me.UltraLabel9)
        Me.grpDetalle.Controls.Add(Me.buscaPatente)
        Me.grpDetalle.Controls.Add(Me.txtTRB)
        Me.grpDetalle.Controls.Add(Me.UltraLabel4)
        Me.grpDetalle.Controls.Add(Me.UltraLabel3)
        Me.grpDetalle.Controls.Add(Me.txtVID)
        Me.grpDetalle.Controls.Add(Me.UltraLabel14)
        Me.grpDetalle.Controls.Add(Me.UltraLabel2)
        Me.grpDetalle.Controls.Add(Me.UltraLabel17)
        Me.grpDetalle.Controls.Add(Me.UltraLabel12)
        Me.grpDetalle.Controls.Add(Me.UltraLabel11)
        Me.grpDetalle.Controls.Add(Me.UltraLabel18)
        Me.grpDetalle.Controls.Add(Me.UltraLabel24)
        Me.grpDetalle.Controls.Add(Me.UltraLabel37)
        Me.grpDetalle.Location = New System.Drawing.Point(-5, -2)
        Me.grpDetalle.Name = "grpDetalle"
        Me.grpDetalle.Size = New System.Drawing.Size(664, 459)
        Me.grpDetalle.TabIndex = 36
        Me.grpDetalle.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtCodigoSalida
        '
        Appearance63.BackColorDisabled = System.Drawing.Color.Beige
        Appearance63.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtCodigoSalida.Appearance = Appearance63
        Me.txtCodigoSalida.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoSalida.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCodigoSalida.Location = New System.Drawing.Point(508, 88)
        Me.txtCodigoSalida.MaxLength = 100
        Me.txtCodigoSalida.Name = "txtCodigoSalida"
        Me.txtCodigoSalida.NullText = "Obligatorio"
        Appearance74.AlphaLevel = CType(200, Short)
        Appearance74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance74.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSalida.NullTextAppearance = Appearance74
        Me.txtCodigoSalida.ReadOnly = True
        Me.txtCodigoSalida.Size = New System.Drawing.Size(136, 21)
        Me.txtCodigoSalida.TabIndex = 225
        Me.txtCodigoSalida.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lbCodigo
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.lbCodigo.Appearance = Appearance85
        Me.lbCodigo.AutoSize = True
        Me.lbCodigo.Location = New System.Drawing.Point(463, 92)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(40, 14)
        Me.lbCodigo.TabIndex = 224
        Me.lbCodigo.Text = "Codigo"
        '
        'cmbRemolcadores
        '
        Me.cmbRemolcadores.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbRemolcadores.DataMember = "EMP_REMOLCADORES"
        Me.cmbRemolcadores.DataSource = Me.DS_Auxiliar1
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbRemolcadores.DisplayLayout.Appearance = Appearance96
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 435
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.cmbRemolcadores.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.cmbRemolcadores.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbRemolcadores.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance107.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbRemolcadores.DisplayLayout.GroupByBox.Appearance = Appearance107
        Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbRemolcadores.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance118
        Me.cmbRemolcadores.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance129.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance129.BackColor2 = System.Drawing.SystemColors.Control
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance129.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbRemolcadores.DisplayLayout.GroupByBox.PromptAppearance = Appearance129
        Me.cmbRemolcadores.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbRemolcadores.DisplayLayout.MaxRowScrollRegions = 1
        Appearance140.BackColor = System.Drawing.SystemColors.Window
        Appearance140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbRemolcadores.DisplayLayout.Override.ActiveCellAppearance = Appearance140
        Appearance2.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbRemolcadores.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.cmbRemolcadores.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbRemolcadores.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRemolcadores.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbRemolcadores.DisplayLayout.Override.CellAppearance = Appearance24
        Me.cmbRemolcadores.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbRemolcadores.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbRemolcadores.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance46.TextHAlignAsString = "Left"
        Me.cmbRemolcadores.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cmbRemolcadores.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbRemolcadores.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.cmbRemolcadores.DisplayLayout.Override.RowAppearance = Appearance57
        Me.cmbRemolcadores.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance59.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbRemolcadores.DisplayLayout.Override.TemplateAddRowAppearance = Appearance59
        Me.cmbRemolcadores.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbRemolcadores.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbRemolcadores.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbRemolcadores.DisplayMember = "NOMBRE"
        Me.cmbRemolcadores.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbRemolcadores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRemolcadores.Location = New System.Drawing.Point(69, 88)
        Me.cmbRemolcadores.Name = "cmbRemolcadores"
        Me.cmbRemolcadores.Size = New System.Drawing.Size(375, 22)
        Me.cmbRemolcadores.TabIndex = 12
        Me.cmbRemolcadores.ValueMember = "NID"
        '
        'DS_Auxiliar1
        '
        Me.DS_Auxiliar1.DataSetName = "DS_Auxiliar"
        Me.DS_Auxiliar1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtCaladoPopa
        '
        Appearance60.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtCaladoPopa.Appearance = Appearance60
        Me.txtCaladoPopa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCaladoPopa.Location = New System.Drawing.Point(369, 141)
        Me.txtCaladoPopa.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtCaladoPopa.Name = "txtCaladoPopa"
        Me.txtCaladoPopa.NullText = "Obligatorio"
        Me.txtCaladoPopa.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtCaladoPopa.Size = New System.Drawing.Size(83, 21)
        Me.txtCaladoPopa.TabIndex = 18
        '
        'txtCaladoProa
        '
        Appearance61.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtCaladoProa.Appearance = Appearance61
        Me.txtCaladoProa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCaladoProa.Location = New System.Drawing.Point(369, 119)
        Me.txtCaladoProa.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtCaladoProa.Name = "txtCaladoProa"
        Me.txtCaladoProa.NullText = "Obligatorio"
        Me.txtCaladoProa.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtCaladoProa.Size = New System.Drawing.Size(83, 21)
        Me.txtCaladoProa.TabIndex = 17
        '
        'UltraLabel36
        '
        Appearance62.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel36.Appearance = Appearance62
        Me.UltraLabel36.AutoSize = True
        Me.UltraLabel36.Location = New System.Drawing.Point(451, 148)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(26, 14)
        Me.UltraLabel36.TabIndex = 221
        Me.UltraLabel36.Text = "Pies"
        '
        'UltraLabel35
        '
        Appearance64.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel35.Appearance = Appearance64
        Me.UltraLabel35.AutoSize = True
        Me.UltraLabel35.Location = New System.Drawing.Point(452, 121)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(26, 14)
        Me.UltraLabel35.TabIndex = 220
        Me.UltraLabel35.Text = "Pies"
        '
        'UltraLabel30
        '
        Appearance65.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel30.Appearance = Appearance65
        Me.UltraLabel30.AutoSize = True
        Me.UltraLabel30.Location = New System.Drawing.Point(144, 147)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(24, 14)
        Me.UltraLabel30.TabIndex = 219
        Me.UltraLabel30.Text = "Ton"
        '
        'txtNota
        '
        Appearance66.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtNota.Appearance = Appearance66
        Me.txtNota.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNota.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNota.Location = New System.Drawing.Point(58, 356)
        Me.txtNota.MaxLength = 1999
        Me.txtNota.Multiline = True
        Me.txtNota.Name = "txtNota"
        Me.txtNota.NullText = "Obligatorio"
        Appearance67.AlphaLevel = CType(200, Short)
        Appearance67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance67.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNota.NullTextAppearance = Appearance67
        Me.txtNota.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNota.Size = New System.Drawing.Size(586, 42)
        Me.txtNota.TabIndex = 31
        '
        'UltraLabel32
        '
        Appearance68.BackColor = System.Drawing.Color.Transparent
        Appearance68.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel32.Appearance = Appearance68
        Me.UltraLabel32.AutoSize = True
        Me.UltraLabel32.Location = New System.Drawing.Point(20, 358)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(28, 14)
        Me.UltraLabel32.TabIndex = 217
        Me.UltraLabel32.Text = "Nota"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel23)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.totalCarga)
        Me.UltraGroupBox2.Controls.Add(Me.totalPasajeros)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel34)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(359, 178)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(286, 69)
        Me.UltraGroupBox2.TabIndex = 24
        Me.UltraGroupBox2.Text = "En transito"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel23
        '
        Appearance69.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel23.Appearance = Appearance69
        Me.UltraLabel23.AutoSize = True
        Me.UltraLabel23.Location = New System.Drawing.Point(217, 47)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(57, 14)
        Me.UltraLabel23.TabIndex = 149
        Me.UltraLabel23.Text = "Toneladas"
        '
        'UltraLabel5
        '
        Appearance70.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel5.Appearance = Appearance70
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(111, 21)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(35, 14)
        Me.UltraLabel5.TabIndex = 214
        Me.UltraLabel5.Text = "Carga "
        '
        'totalCarga
        '
        Appearance71.BackColorDisabled = System.Drawing.Color.Beige
        Me.totalCarga.Appearance = Appearance71
        Me.totalCarga.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.totalCarga.Location = New System.Drawing.Point(105, 41)
        Me.totalCarga.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.totalCarga.Name = "totalCarga"
        Me.totalCarga.NullText = "Obligatorio"
        Me.totalCarga.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.totalCarga.Size = New System.Drawing.Size(108, 21)
        Me.totalCarga.TabIndex = 26
        '
        'totalPasajeros
        '
        Appearance72.BackColorDisabled = System.Drawing.Color.Beige
        Me.totalPasajeros.Appearance = Appearance72
        Me.totalPasajeros.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.totalPasajeros.Location = New System.Drawing.Point(9, 41)
        Me.totalPasajeros.MaskInput = "nnnnnnn"
        Me.totalPasajeros.Name = "totalPasajeros"
        Me.totalPasajeros.NullText = "Obligatorio"
        Me.totalPasajeros.Size = New System.Drawing.Size(76, 21)
        Me.totalPasajeros.TabIndex = 25
        '
        'UltraLabel34
        '
        Appearance73.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel34.Appearance = Appearance73
        Me.UltraLabel34.AutoSize = True
        Me.UltraLabel34.Location = New System.Drawing.Point(10, 21)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(75, 14)
        Me.UltraLabel34.TabIndex = 145
        Me.UltraLabel34.Text = "No. Pasajeros"
        '
        'txtCapitan
        '
        Me.txtCapitan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCapitan.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCapitan.Location = New System.Drawing.Point(252, 37)
        Me.txtCapitan.MaxLength = 200
        Me.txtCapitan.Name = "txtCapitan"
        Me.txtCapitan.NullText = "Obligatorio"
        Appearance75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance75.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCapitan.NullTextAppearance = Appearance75
        Me.txtCapitan.Size = New System.Drawing.Size(192, 21)
        Me.txtCapitan.TabIndex = 7
        '
        'dtpFechaZarpe
        '
        Appearance76.BackColorDisabled = System.Drawing.Color.Beige
        Me.dtpFechaZarpe.Appearance = Appearance76
        Me.dtpFechaZarpe.DateTime = New Date(2009, 8, 18, 0, 0, 0, 0)
        Me.dtpFechaZarpe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.dtpFechaZarpe.Location = New System.Drawing.Point(61, 62)
        Me.dtpFechaZarpe.MaskInput = "{LOC}dd/mm/yyyy hh:mm"
        Me.dtpFechaZarpe.Name = "dtpFechaZarpe"
        Me.dtpFechaZarpe.NullText = "Obligatorio"
        Me.dtpFechaZarpe.Size = New System.Drawing.Size(117, 21)
        Me.dtpFechaZarpe.TabIndex = 9
        Me.dtpFechaZarpe.Value = New Date(2009, 8, 18, 0, 0, 0, 0)
        '
        'cmbMuelles
        '
        Me.cmbMuelles.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbMuelles.DataMember = "MUELLES"
        Me.cmbMuelles.DataSource = Me.DS_Auxiliar1
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbMuelles.DisplayLayout.Appearance = Appearance77
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn5.Width = 145
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 3
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 4
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 5
        UltraGridColumn9.Hidden = True
        UltraGridColumn10.Header.VisiblePosition = 6
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 7
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 8
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 9
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.Header.VisiblePosition = 10
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.Header.VisiblePosition = 11
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.Header.VisiblePosition = 12
        UltraGridColumn16.Hidden = True
        UltraGridColumn17.Header.VisiblePosition = 13
        UltraGridColumn17.Hidden = True
        UltraGridColumn18.Header.VisiblePosition = 14
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.Header.VisiblePosition = 15
        UltraGridColumn19.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19})
        Me.cmbMuelles.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.cmbMuelles.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbMuelles.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMuelles.DisplayLayout.GroupByBox.Appearance = Appearance78
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMuelles.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance79
        Me.cmbMuelles.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance80.BackColor2 = System.Drawing.SystemColors.Control
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbMuelles.DisplayLayout.GroupByBox.PromptAppearance = Appearance80
        Me.cmbMuelles.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbMuelles.DisplayLayout.MaxRowScrollRegions = 1
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMuelles.DisplayLayout.Override.ActiveCellAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.SystemColors.Highlight
        Appearance82.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbMuelles.DisplayLayout.Override.ActiveRowAppearance = Appearance82
        Me.cmbMuelles.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbMuelles.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMuelles.DisplayLayout.Override.CardAreaAppearance = Appearance83
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Appearance84.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbMuelles.DisplayLayout.Override.CellAppearance = Appearance84
        Me.cmbMuelles.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbMuelles.DisplayLayout.Override.CellPadding = 0
        Appearance86.BackColor = System.Drawing.SystemColors.Control
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbMuelles.DisplayLayout.Override.GroupByRowAppearance = Appearance86
        Appearance87.TextHAlignAsString = "Left"
        Me.cmbMuelles.DisplayLayout.Override.HeaderAppearance = Appearance87
        Me.cmbMuelles.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbMuelles.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Appearance88.BorderColor = System.Drawing.Color.Silver
        Me.cmbMuelles.DisplayLayout.Override.RowAppearance = Appearance88
        Me.cmbMuelles.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance89.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbMuelles.DisplayLayout.Override.TemplateAddRowAppearance = Appearance89
        Me.cmbMuelles.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbMuelles.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbMuelles.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbMuelles.DisplayMember = "NOMBRE"
        Me.cmbMuelles.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbMuelles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMuelles.Location = New System.Drawing.Point(509, 61)
        Me.cmbMuelles.Name = "cmbMuelles"
        Me.cmbMuelles.Size = New System.Drawing.Size(136, 22)
        Me.cmbMuelles.TabIndex = 11
        Me.cmbMuelles.ValueMember = "MUELLE"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.txtCargaPuerto)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupBox1.Controls.Add(Me.txtPasajerosPuerto)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(61, 178)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(267, 69)
        Me.UltraGroupBox1.TabIndex = 21
        Me.UltraGroupBox1.Text = "Tomado En Puerto"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel8
        '
        Appearance90.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel8.Appearance = Appearance90
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(197, 45)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(57, 14)
        Me.UltraLabel8.TabIndex = 148
        Me.UltraLabel8.Text = "Toneladas"
        '
        'txtCargaPuerto
        '
        Appearance91.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtCargaPuerto.Appearance = Appearance91
        Me.txtCargaPuerto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCargaPuerto.Location = New System.Drawing.Point(100, 40)
        Me.txtCargaPuerto.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtCargaPuerto.Name = "txtCargaPuerto"
        Me.txtCargaPuerto.NullText = "Obligatorio"
        Me.txtCargaPuerto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtCargaPuerto.Size = New System.Drawing.Size(95, 21)
        Me.txtCargaPuerto.TabIndex = 23
        '
        'UltraLabel22
        '
        Appearance92.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel22.Appearance = Appearance92
        Me.UltraLabel22.AutoSize = True
        Me.UltraLabel22.Location = New System.Drawing.Point(106, 23)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(35, 14)
        Me.UltraLabel22.TabIndex = 147
        Me.UltraLabel22.Text = "Carga "
        '
        'txtPasajerosPuerto
        '
        Appearance93.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtPasajerosPuerto.Appearance = Appearance93
        Me.txtPasajerosPuerto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtPasajerosPuerto.Location = New System.Drawing.Point(10, 40)
        Me.txtPasajerosPuerto.MaskInput = "nnnnnnn"
        Me.txtPasajerosPuerto.Name = "txtPasajerosPuerto"
        Me.txtPasajerosPuerto.NullText = "Obligatorio"
        Me.txtPasajerosPuerto.Size = New System.Drawing.Size(75, 21)
        Me.txtPasajerosPuerto.TabIndex = 22
        '
        'UltraLabel7
        '
        Appearance94.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel7.Appearance = Appearance94
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 23)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(75, 14)
        Me.UltraLabel7.TabIndex = 145
        Me.UltraLabel7.Text = "No. Pasajeros"
        '
        'cmbPuertos
        '
        Me.cmbPuertos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cmbPuertos.DataMember = "PUERTOS"
        Me.cmbPuertos.DataSource = Me.DS_Auxiliar1
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPuertos.DisplayLayout.Appearance = Appearance95
        UltraGridColumn20.Header.VisiblePosition = 0
        UltraGridColumn20.Hidden = True
        UltraGridColumn21.Header.VisiblePosition = 1
        UltraGridColumn21.Width = 208
        UltraGridColumn22.Header.VisiblePosition = 2
        UltraGridColumn22.Hidden = True
        UltraGridColumn23.Header.VisiblePosition = 3
        UltraGridColumn23.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        Me.cmbPuertos.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.cmbPuertos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPuertos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPuertos.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPuertos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.cmbPuertos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPuertos.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.cmbPuertos.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPuertos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPuertos.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.Highlight
        Appearance101.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPuertos.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.cmbPuertos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPuertos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPuertos.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPuertos.DisplayLayout.Override.CellAppearance = Appearance103
        Me.cmbPuertos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPuertos.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPuertos.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        Appearance105.TextHAlignAsString = "Left"
        Me.cmbPuertos.DisplayLayout.Override.HeaderAppearance = Appearance105
        Me.cmbPuertos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPuertos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance106.BackColor = System.Drawing.SystemColors.Window
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.cmbPuertos.DisplayLayout.Override.RowAppearance = Appearance106
        Me.cmbPuertos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPuertos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.cmbPuertos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPuertos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPuertos.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPuertos.DisplayMember = "NOM_PUERTO"
        Me.cmbPuertos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbPuertos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Location = New System.Drawing.Point(252, 62)
        Me.cmbPuertos.Name = "cmbPuertos"
        Me.cmbPuertos.Size = New System.Drawing.Size(192, 22)
        Me.cmbPuertos.TabIndex = 10
        Me.cmbPuertos.ValueMember = "PUERTO"
        '
        'txtBandera
        '
        Appearance109.BackColorDisabled = System.Drawing.Color.Beige
        Appearance109.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtBandera.Appearance = Appearance109
        Me.txtBandera.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBandera.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtBandera.Location = New System.Drawing.Point(509, 12)
        Me.txtBandera.MaxLength = 100
        Me.txtBandera.Name = "txtBandera"
        Me.txtBandera.NullText = "Obligatorio"
        Appearance110.AlphaLevel = CType(200, Short)
        Appearance110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance110.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBandera.NullTextAppearance = Appearance110
        Me.txtBandera.ReadOnly = True
        Me.txtBandera.Size = New System.Drawing.Size(136, 21)
        Me.txtBandera.TabIndex = 5
        Me.txtBandera.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel10
        '
        Appearance111.BackColor = System.Drawing.Color.Transparent
        Appearance111.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel10.Appearance = Appearance111
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(470, 64)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(38, 14)
        Me.UltraLabel10.TabIndex = 205
        Me.UltraLabel10.Text = "Muelle"
        '
        'UltraLabel6
        '
        Appearance112.BackColor = System.Drawing.Color.Transparent
        Appearance112.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel6.Appearance = Appearance112
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(21, 61)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(36, 27)
        Me.UltraLabel6.TabIndex = 204
        Me.UltraLabel6.Text = "Fecha " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zarpe"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.txtRfc)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox3.Controls.Add(Me.txtDireccionFac)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel31)
        Me.UltraGroupBox3.Controls.Add(Me.txtNombreFac)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(58, 255)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(586, 96)
        Me.UltraGroupBox3.TabIndex = 27
        Me.UltraGroupBox3.Text = "Datos a Facturar"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtRfc
        '
        Appearance113.BackColorDisabled = System.Drawing.Color.Beige
        Appearance113.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtRfc.Appearance = Appearance113
        Me.txtRfc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRfc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtRfc.Location = New System.Drawing.Point(64, 67)
        Me.txtRfc.MaxLength = 14
        Me.txtRfc.Name = "txtRfc"
        Me.txtRfc.NullText = "Obligatorio"
        Appearance114.AlphaLevel = CType(200, Short)
        Appearance114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance114.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRfc.NullTextAppearance = Appearance114
        Me.txtRfc.Size = New System.Drawing.Size(240, 21)
        Me.txtRfc.TabIndex = 30
        Me.txtRfc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel16
        '
        Appearance115.BackColor = System.Drawing.Color.Transparent
        Appearance115.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel16.Appearance = Appearance115
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.Location = New System.Drawing.Point(10, 71)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel16.TabIndex = 178
        Me.UltraLabel16.Text = "RFC"
        '
        'txtDireccionFac
        '
        Appearance116.BackColorDisabled = System.Drawing.Color.Beige
        Appearance116.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtDireccionFac.Appearance = Appearance116
        Me.txtDireccionFac.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireccionFac.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDireccionFac.Location = New System.Drawing.Point(64, 44)
        Me.txtDireccionFac.MaxLength = 500
        Me.txtDireccionFac.Name = "txtDireccionFac"
        Me.txtDireccionFac.NullText = "Obligatorio"
        Appearance117.AlphaLevel = CType(200, Short)
        Appearance117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance117.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDireccionFac.NullTextAppearance = Appearance117
        Me.txtDireccionFac.Size = New System.Drawing.Size(501, 21)
        Me.txtDireccionFac.TabIndex = 29
        Me.txtDireccionFac.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel31
        '
        Appearance119.BackColor = System.Drawing.Color.Transparent
        Appearance119.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel31.Appearance = Appearance119
        Me.UltraLabel31.AutoSize = True
        Me.UltraLabel31.Location = New System.Drawing.Point(6, 49)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel31.TabIndex = 176
        Me.UltraLabel31.Text = "Direccion"
        '
        'txtNombreFac
        '
        Appearance120.BackColorDisabled = System.Drawing.Color.Beige
        Appearance120.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtNombreFac.Appearance = Appearance120
        Me.txtNombreFac.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreFac.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNombreFac.Location = New System.Drawing.Point(64, 22)
        Me.txtNombreFac.MaxLength = 200
        Me.txtNombreFac.Name = "txtNombreFac"
        Me.txtNombreFac.NullText = "Obligatorio"
        Appearance121.AlphaLevel = CType(200, Short)
        Appearance121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance121.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNombreFac.NullTextAppearance = Appearance121
        Me.txtNombreFac.Size = New System.Drawing.Size(501, 21)
        Me.txtNombreFac.TabIndex = 28
        Me.txtNombreFac.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel15
        '
        Appearance122.BackColor = System.Drawing.Color.Transparent
        Appearance122.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel15.Appearance = Appearance122
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.Location = New System.Drawing.Point(6, 26)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(44, 14)
        Me.UltraLabel15.TabIndex = 174
        Me.UltraLabel15.Text = "Nombre"
        '
        'txtFreshWater
        '
        Appearance123.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtFreshWater.Appearance = Appearance123
        Me.txtFreshWater.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFreshWater.Location = New System.Drawing.Point(561, 118)
        Me.txtFreshWater.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtFreshWater.Name = "txtFreshWater"
        Me.txtFreshWater.NullText = "Obligatorio"
        Me.txtFreshWater.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtFreshWater.Size = New System.Drawing.Size(86, 21)
        Me.txtFreshWater.TabIndex = 19
        '
        'UltraLabel13
        '
        Appearance124.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel13.Appearance = Appearance124
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Location = New System.Drawing.Point(181, 147)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel13.TabIndex = 166
        Me.UltraLabel13.Text = "Diesel"
        '
        'txtCombustible
        '
        Appearance125.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtCombustible.Appearance = Appearance125
        Me.txtCombustible.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCombustible.Location = New System.Drawing.Point(561, 145)
        Me.txtCombustible.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtCombustible.Name = "txtCombustible"
        Me.txtCombustible.NullText = "Obligatorio"
        Me.txtCombustible.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtCombustible.Size = New System.Drawing.Size(86, 21)
        Me.txtCombustible.TabIndex = 20
        '
        'txtDisel
        '
        Appearance126.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtDisel.Appearance = Appearance126
        Me.txtDisel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDisel.Location = New System.Drawing.Point(215, 144)
        Me.txtDisel.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtDisel.Name = "txtDisel"
        Me.txtDisel.NullText = "Obligatorio"
        Me.txtDisel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtDisel.Size = New System.Drawing.Size(88, 21)
        Me.txtDisel.TabIndex = 16
        '
        'txtEslora
        '
        Appearance127.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtEslora.Appearance = Appearance127
        Me.txtEslora.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEslora.Location = New System.Drawing.Point(215, 119)
        Me.txtEslora.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtEslora.Name = "txtEslora"
        Me.txtEslora.NullText = "Obligatorio"
        Me.txtEslora.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtEslora.Size = New System.Drawing.Size(87, 21)
        Me.txtEslora.TabIndex = 15
        '
        'txtNumTripulantes
        '
        Appearance128.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtNumTripulantes.Appearance = Appearance128
        Me.txtNumTripulantes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNumTripulantes.Location = New System.Drawing.Point(509, 36)
        Me.txtNumTripulantes.MaskInput = "nnnnnnn"
        Me.txtNumTripulantes.MinValue = 0
        Me.txtNumTripulantes.Name = "txtNumTripulantes"
        Me.txtNumTripulantes.NullText = "Obligatorio"
        Me.txtNumTripulantes.Size = New System.Drawing.Size(136, 21)
        Me.txtNumTripulantes.TabIndex = 8
        '
        'UltraLabel21
        '
        Appearance130.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel21.Appearance = Appearance130
        Me.UltraLabel21.AutoSize = True
        Me.UltraLabel21.Location = New System.Drawing.Point(449, 40)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(60, 14)
        Me.UltraLabel21.TabIndex = 140
        Me.UltraLabel21.Text = "Tripulantes"
        '
        'UltraLabel20
        '
        Appearance131.BackColor = System.Drawing.Color.Transparent
        Appearance131.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel20.Appearance = Appearance131
        Me.UltraLabel20.AutoSize = True
        Me.UltraLabel20.Location = New System.Drawing.Point(206, 59)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(43, 27)
        Me.UltraLabel20.TabIndex = 138
        Me.UltraLabel20.Text = "Puerto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Destino"
        '
        'UltraLabel19
        '
        Appearance132.BackColor = System.Drawing.Color.Transparent
        Appearance132.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel19.Appearance = Appearance132
        Me.UltraLabel19.AutoSize = True
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 41)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel19.TabIndex = 136
        Me.UltraLabel19.Text = "Matricula"
        '
        'txtMatricula
        '
        Appearance133.BackColorDisabled = System.Drawing.Color.Beige
        Appearance133.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtMatricula.Appearance = Appearance133
        Me.txtMatricula.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMatricula.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMatricula.Location = New System.Drawing.Point(61, 37)
        Me.txtMatricula.MaxLength = 100
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.NullText = "Obligatorio"
        Appearance134.AlphaLevel = CType(200, Short)
        Appearance134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance134.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMatricula.NullTextAppearance = Appearance134
        Me.txtMatricula.Size = New System.Drawing.Size(117, 21)
        Me.txtMatricula.TabIndex = 6
        Me.txtMatricula.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel25
        '
        Appearance135.BackColor = System.Drawing.Color.Transparent
        Appearance135.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel25.Appearance = Appearance135
        Me.UltraLabel25.AutoSize = True
        Me.UltraLabel25.Location = New System.Drawing.Point(206, 41)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel25.TabIndex = 129
        Me.UltraLabel25.Text = "Capitan"
        '
        'txtTRN
        '
        Appearance136.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtTRN.Appearance = Appearance136
        Me.txtTRN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTRN.Location = New System.Drawing.Point(58, 144)
        Me.txtTRN.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtTRN.Name = "txtTRN"
        Me.txtTRN.NullText = "0"
        Me.txtTRN.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTRN.Size = New System.Drawing.Size(87, 21)
        Me.txtTRN.TabIndex = 14
        '
        'UltraLabel1
        '
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Appearance137.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel1.Appearance = Appearance137
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(212, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(37, 14)
        Me.UltraLabel1.TabIndex = 83
        Me.UltraLabel1.Text = "Buque"
        '
        'txtBuque
        '
        Appearance138.BackColorDisabled = System.Drawing.Color.Beige
        Appearance138.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtBuque.Appearance = Appearance138
        Me.txtBuque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBuque.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtBuque.Location = New System.Drawing.Point(252, 13)
        Me.txtBuque.MaxLength = 100
        Me.txtBuque.Name = "txtBuque"
        Me.txtBuque.NullText = "Obligatorio"
        Appearance139.AlphaLevel = CType(200, Short)
        Appearance139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance139.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBuque.NullTextAppearance = Appearance139
        Me.txtBuque.Size = New System.Drawing.Size(192, 21)
        Me.txtBuque.TabIndex = 4
        Me.txtBuque.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel9
        '
        Appearance141.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel9.Appearance = Appearance141
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(461, 16)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(47, 14)
        Me.UltraLabel9.TabIndex = 81
        Me.UltraLabel9.Text = "Bandera"
        '
        'buscaPatente
        '
        Me.buscaPatente.Enabled = False
        Me.buscaPatente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buscaPatente.Location = New System.Drawing.Point(178, 15)
        Me.buscaPatente.Name = "buscaPatente"
        Me.buscaPatente.Size = New System.Drawing.Size(20, 20)
        Me.buscaPatente.TabIndex = 3
        Me.buscaPatente.Text = "?"
        '
        'txtTRB
        '
        Appearance142.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtTRB.Appearance = Appearance142
        Me.txtTRB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTRB.Location = New System.Drawing.Point(58, 121)
        Me.txtTRB.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.txtTRB.Name = "txtTRB"
        Me.txtTRB.NullText = "Obligatorio"
        Me.txtTRB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTRB.Size = New System.Drawing.Size(87, 21)
        Me.txtTRB.TabIndex = 13
        '
        'UltraLabel4
        '
        Appearance143.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel4.Appearance = Appearance143
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(27, 128)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel4.TabIndex = 51
        Me.UltraLabel4.Text = "TRB"
        '
        'UltraLabel3
        '
        Appearance144.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel3.Appearance = Appearance144
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 16)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(29, 14)
        Me.UltraLabel3.TabIndex = 48
        Me.UltraLabel3.Text = "Viaje"
        '
        'txtVID
        '
        Me.txtVID.AcceptsReturn = True
        Appearance145.BackColorDisabled = System.Drawing.Color.Beige
        Appearance145.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtVID.Appearance = Appearance145
        Me.txtVID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtVID.Enabled = False
        Me.txtVID.Location = New System.Drawing.Point(61, 13)
        Me.txtVID.Name = "txtVID"
        Me.txtVID.NullText = "Obligatorio"
        Appearance146.AlphaLevel = CType(200, Short)
        Appearance146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance146.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVID.NullTextAppearance = Appearance146
        Me.txtVID.Size = New System.Drawing.Size(117, 21)
        Me.txtVID.TabIndex = 2
        Me.txtVID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel14
        '
        Appearance147.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel14.Appearance = Appearance147
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Location = New System.Drawing.Point(501, 122)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(63, 14)
        Me.UltraLabel14.TabIndex = 168
        Me.UltraLabel14.Text = "Agua Dulce"
        '
        'UltraLabel2
        '
        Appearance148.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel2.Appearance = Appearance148
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(308, 122)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(67, 14)
        Me.UltraLabel2.TabIndex = 163
        Me.UltraLabel2.Text = "Calado Proa"
        '
        'UltraLabel17
        '
        Appearance149.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel17.Appearance = Appearance149
        Me.UltraLabel17.AutoSize = True
        Me.UltraLabel17.Location = New System.Drawing.Point(498, 148)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(67, 14)
        Me.UltraLabel17.TabIndex = 160
        Me.UltraLabel17.Text = "Combustible"
        '
        'UltraLabel12
        '
        Appearance150.BackColor = System.Drawing.Color.Transparent
        Appearance150.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel12.Appearance = Appearance150
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Location = New System.Drawing.Point(25, 147)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel12.TabIndex = 92
        Me.UltraLabel12.Text = "TRN"
        '
        'UltraLabel11
        '
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel11.Appearance = Appearance3
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(307, 148)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(70, 14)
        Me.UltraLabel11.TabIndex = 165
        Me.UltraLabel11.Text = "Calado Popa"
        '
        'UltraLabel18
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel18.Appearance = Appearance4
        Me.UltraLabel18.AutoSize = True
        Me.UltraLabel18.Location = New System.Drawing.Point(180, 124)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel18.TabIndex = 158
        Me.UltraLabel18.Text = "Eslora"
        '
        'UltraLabel24
        '
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel24.Appearance = Appearance5
        Me.UltraLabel24.AutoSize = True
        Me.UltraLabel24.Location = New System.Drawing.Point(144, 125)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(24, 14)
        Me.UltraLabel24.TabIndex = 218
        Me.UltraLabel24.Text = "Ton"
        '
        'UltraLabel37
        '
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel37.Appearance = Appearance6
        Me.UltraLabel37.AutoSize = True
        Me.UltraLabel37.Location = New System.Drawing.Point(5, 92)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(65, 14)
        Me.UltraLabel37.TabIndex = 223
        Me.UltraLabel37.Text = "Remolcador"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UcArchivos1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(658, 404)
        '
        'UcArchivos1
        '
        Me.UcArchivos1.BackColor = System.Drawing.Color.Transparent
        Me.UcArchivos1.Location = New System.Drawing.Point(10, 19)
        Me.UcArchivos1.Name = "UcArchivos1"
        Me.UcArchivos1.Size = New System.Drawing.Size(620, 333)
        Me.UcArchivos1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGauge1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtNombre)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel48)
        Me.UltraTabPageControl2.Controls.Add(Me.txtEdo)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel49)
        Me.UltraTabPageControl2.Controls.Add(Me.txtCiudad)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel42)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTelefono)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel41)
        Me.UltraTabPageControl2.Controls.Add(Me.txtCp)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel38)
        Me.UltraTabPageControl2.Controls.Add(Me.txtColonia)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel39)
        Me.UltraTabPageControl2.Controls.Add(Me.txtDomicilio)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel40)
        Me.UltraTabPageControl2.Controls.Add(Me.txtRfcFacturacion)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel44)
        Me.UltraTabPageControl2.Controls.Add(Me.txtFac)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel50)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(71, 1)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(658, 404)
        '
        'txtImporte
        '
        Me.txtImporte.Location = New System.Drawing.Point(387, 64)
        Me.txtImporte.MaskInput = "{double:9.4}"
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtImporte.Size = New System.Drawing.Size(146, 21)
        Me.txtImporte.TabIndex = 189
        '
        'UltraButton1
        '
        Me.UltraButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraButton1.Location = New System.Drawing.Point(326, 91)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(32, 21)
        Me.UltraButton1.TabIndex = 185
        Me.UltraButton1.Text = "...."
        '
        'txtNombre
        '
        Me.txtNombre.AcceptsReturn = True
        Appearance7.BackColorDisabled = System.Drawing.Color.Beige
        Appearance7.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtNombre.Appearance = Appearance7
        Me.txtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombre.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtNombre.Enabled = False
        Me.txtNombre.Location = New System.Drawing.Point(393, 133)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.NullText = "Obligatorio"
        Appearance8.AlphaLevel = CType(200, Short)
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance8.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNombre.NullTextAppearance = Appearance8
        Me.txtNombre.Size = New System.Drawing.Size(236, 21)
        Me.txtNombre.TabIndex = 183
        Me.txtNombre.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        Me.txtNombre.Visible = False
        '
        'UltraLabel48
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel48.Appearance = Appearance9
        Me.UltraLabel48.AutoSize = True
        Me.UltraLabel48.Location = New System.Drawing.Point(340, 139)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(48, 14)
        Me.UltraLabel48.TabIndex = 184
        Me.UltraLabel48.Text = "Nombre:"
        Me.UltraLabel48.Visible = False
        '
        'txtEdo
        '
        Me.txtEdo.AcceptsReturn = True
        Appearance10.BackColorDisabled = System.Drawing.Color.Beige
        Appearance10.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtEdo.Appearance = Appearance10
        Me.txtEdo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEdo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEdo.Enabled = False
        Me.txtEdo.Location = New System.Drawing.Point(393, 106)
        Me.txtEdo.Name = "txtEdo"
        Me.txtEdo.NullText = "Obligatorio"
        Appearance11.AlphaLevel = CType(200, Short)
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEdo.NullTextAppearance = Appearance11
        Me.txtEdo.Size = New System.Drawing.Size(236, 21)
        Me.txtEdo.TabIndex = 181
        Me.txtEdo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel49
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel49.Appearance = Appearance12
        Me.UltraLabel49.AutoSize = True
        Me.UltraLabel49.Location = New System.Drawing.Point(340, 112)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel49.TabIndex = 182
        Me.UltraLabel49.Text = "Estado:"
        '
        'UltraLabel47
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel47.Appearance = Appearance43
        Me.UltraLabel47.AutoSize = True
        Me.UltraLabel47.Location = New System.Drawing.Point(16, 41)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(114, 14)
        Me.UltraLabel47.TabIndex = 180
        Me.UltraLabel47.Text = "Referencia Numérica:"
        '
        'txtRefAlfa
        '
        Me.txtRefAlfa.AcceptsReturn = True
        Appearance41.BackColorDisabled = System.Drawing.Color.Beige
        Appearance41.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtRefAlfa.Appearance = Appearance41
        Me.txtRefAlfa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefAlfa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtRefAlfa.Enabled = False
        Me.txtRefAlfa.Location = New System.Drawing.Point(191, 64)
        Me.txtRefAlfa.Name = "txtRefAlfa"
        Me.txtRefAlfa.NullText = "Obligatorio"
        Appearance42.AlphaLevel = CType(200, Short)
        Appearance42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance42.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRefAlfa.NullTextAppearance = Appearance42
        Me.txtRefAlfa.Size = New System.Drawing.Size(171, 21)
        Me.txtRefAlfa.TabIndex = 177
        Me.txtRefAlfa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel46
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel46.Appearance = Appearance40
        Me.UltraLabel46.AutoSize = True
        Me.UltraLabel46.Location = New System.Drawing.Point(191, 44)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(131, 14)
        Me.UltraLabel46.TabIndex = 178
        Me.UltraLabel46.Text = "Referencia Alfanumérica:"
        '
        'txtArchivo
        '
        Me.txtArchivo.AcceptsReturn = True
        Appearance44.BackColorDisabled = System.Drawing.Color.Beige
        Appearance44.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtArchivo.Appearance = Appearance44
        Me.txtArchivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtArchivo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtArchivo.Enabled = False
        Me.txtArchivo.Location = New System.Drawing.Point(78, 91)
        Me.txtArchivo.Name = "txtArchivo"
        Me.txtArchivo.NullText = "Obligatorio"
        Appearance45.AlphaLevel = CType(200, Short)
        Appearance45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtArchivo.NullTextAppearance = Appearance45
        Me.txtArchivo.ReadOnly = True
        Me.txtArchivo.Size = New System.Drawing.Size(244, 21)
        Me.txtArchivo.TabIndex = 175
        Me.txtArchivo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel45
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel45.Appearance = Appearance47
        Me.UltraLabel45.AutoSize = True
        Me.UltraLabel45.Location = New System.Drawing.Point(16, 97)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel45.TabIndex = 176
        Me.UltraLabel45.Text = "Pago:"
        '
        'UltraLabel43
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel43.Appearance = Appearance39
        Me.UltraLabel43.AutoSize = True
        Me.UltraLabel43.Location = New System.Drawing.Point(387, 41)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(107, 14)
        Me.UltraLabel43.TabIndex = 174
        Me.UltraLabel43.Text = "Importe a Depositar:"
        '
        'txtCiudad
        '
        Me.txtCiudad.AcceptsReturn = True
        Appearance14.BackColorDisabled = System.Drawing.Color.Beige
        Appearance14.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtCiudad.Appearance = Appearance14
        Me.txtCiudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCiudad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCiudad.Enabled = False
        Me.txtCiudad.Location = New System.Drawing.Point(393, 79)
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.NullText = "Obligatorio"
        Appearance15.AlphaLevel = CType(200, Short)
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance15.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCiudad.NullTextAppearance = Appearance15
        Me.txtCiudad.Size = New System.Drawing.Size(236, 21)
        Me.txtCiudad.TabIndex = 171
        Me.txtCiudad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel42
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel42.Appearance = Appearance16
        Me.UltraLabel42.AutoSize = True
        Me.UltraLabel42.Location = New System.Drawing.Point(340, 85)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel42.TabIndex = 172
        Me.UltraLabel42.Text = "Ciudad:"
        '
        'txtTelefono
        '
        Me.txtTelefono.AcceptsReturn = True
        Appearance17.BackColorDisabled = System.Drawing.Color.Beige
        Appearance17.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtTelefono.Appearance = Appearance17
        Me.txtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefono.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTelefono.Enabled = False
        Me.txtTelefono.Location = New System.Drawing.Point(393, 53)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.NullText = "Obligatorio"
        Appearance18.AlphaLevel = CType(200, Short)
        Appearance18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance18.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefono.NullTextAppearance = Appearance18
        Me.txtTelefono.Size = New System.Drawing.Size(236, 21)
        Me.txtTelefono.TabIndex = 169
        Me.txtTelefono.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel41
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel41.Appearance = Appearance19
        Me.UltraLabel41.AutoSize = True
        Me.UltraLabel41.Location = New System.Drawing.Point(340, 59)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(51, 14)
        Me.UltraLabel41.TabIndex = 170
        Me.UltraLabel41.Text = "Telefono:"
        '
        'txtCp
        '
        Me.txtCp.AcceptsReturn = True
        Appearance20.BackColorDisabled = System.Drawing.Color.Beige
        Appearance20.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtCp.Appearance = Appearance20
        Me.txtCp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCp.Enabled = False
        Me.txtCp.Location = New System.Drawing.Point(77, 135)
        Me.txtCp.Name = "txtCp"
        Me.txtCp.NullText = "Obligatorio"
        Appearance21.AlphaLevel = CType(200, Short)
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance21.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCp.NullTextAppearance = Appearance21
        Me.txtCp.Size = New System.Drawing.Size(244, 21)
        Me.txtCp.TabIndex = 167
        Me.txtCp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel38
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel38.Appearance = Appearance22
        Me.UltraLabel38.AutoSize = True
        Me.UltraLabel38.Location = New System.Drawing.Point(15, 139)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(57, 14)
        Me.UltraLabel38.TabIndex = 168
        Me.UltraLabel38.Text = "Cod. Post:"
        '
        'txtColonia
        '
        Me.txtColonia.AcceptsReturn = True
        Appearance23.BackColorDisabled = System.Drawing.Color.Beige
        Appearance23.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtColonia.Appearance = Appearance23
        Me.txtColonia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColonia.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtColonia.Enabled = False
        Me.txtColonia.Location = New System.Drawing.Point(77, 107)
        Me.txtColonia.Name = "txtColonia"
        Me.txtColonia.NullText = "Obligatorio"
        Appearance25.AlphaLevel = CType(200, Short)
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance25.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtColonia.NullTextAppearance = Appearance25
        Me.txtColonia.Size = New System.Drawing.Size(244, 21)
        Me.txtColonia.TabIndex = 165
        Me.txtColonia.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel39
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel39.Appearance = Appearance26
        Me.UltraLabel39.AutoSize = True
        Me.UltraLabel39.Location = New System.Drawing.Point(15, 111)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(46, 14)
        Me.UltraLabel39.TabIndex = 166
        Me.UltraLabel39.Text = "Colonia:"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.AcceptsReturn = True
        Appearance27.BackColorDisabled = System.Drawing.Color.Beige
        Appearance27.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtDomicilio.Appearance = Appearance27
        Me.txtDomicilio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDomicilio.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtDomicilio.Enabled = False
        Me.txtDomicilio.Location = New System.Drawing.Point(77, 80)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.NullText = "Obligatorio"
        Appearance28.AlphaLevel = CType(200, Short)
        Appearance28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance28.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDomicilio.NullTextAppearance = Appearance28
        Me.txtDomicilio.Size = New System.Drawing.Size(244, 21)
        Me.txtDomicilio.TabIndex = 163
        Me.txtDomicilio.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel40
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel40.Appearance = Appearance29
        Me.UltraLabel40.AutoSize = True
        Me.UltraLabel40.Location = New System.Drawing.Point(15, 83)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel40.TabIndex = 164
        Me.UltraLabel40.Text = "Domicilio:"
        '
        'txtRfcFacturacion
        '
        Me.txtRfcFacturacion.AcceptsReturn = True
        Appearance30.BackColorDisabled = System.Drawing.Color.Beige
        Appearance30.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtRfcFacturacion.Appearance = Appearance30
        Me.txtRfcFacturacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRfcFacturacion.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtRfcFacturacion.Enabled = False
        Me.txtRfcFacturacion.Location = New System.Drawing.Point(77, 53)
        Me.txtRfcFacturacion.Name = "txtRfcFacturacion"
        Me.txtRfcFacturacion.NullText = "Obligatorio"
        Appearance31.AlphaLevel = CType(200, Short)
        Appearance31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtRfcFacturacion.NullTextAppearance = Appearance31
        Me.txtRfcFacturacion.Size = New System.Drawing.Size(244, 21)
        Me.txtRfcFacturacion.TabIndex = 161
        Me.txtRfcFacturacion.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel44
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel44.Appearance = Appearance32
        Me.UltraLabel44.AutoSize = True
        Me.UltraLabel44.Location = New System.Drawing.Point(15, 53)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(24, 14)
        Me.UltraLabel44.TabIndex = 162
        Me.UltraLabel44.Text = "Rfc:"
        '
        'txtFac
        '
        Me.txtFac.AcceptsReturn = True
        Appearance33.BackColorDisabled = System.Drawing.Color.Beige
        Appearance33.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtFac.Appearance = Appearance33
        Me.txtFac.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFac.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFac.Enabled = False
        Me.txtFac.Location = New System.Drawing.Point(172, 18)
        Me.txtFac.Name = "txtFac"
        Me.txtFac.NullText = "Obligatorio"
        Appearance34.AlphaLevel = CType(200, Short)
        Appearance34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance34.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFac.NullTextAppearance = Appearance34
        Me.txtFac.Size = New System.Drawing.Size(457, 21)
        Me.txtFac.TabIndex = 159
        Me.txtFac.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraLabel50
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel50.Appearance = Appearance36
        Me.UltraLabel50.AutoSize = True
        Me.UltraLabel50.Location = New System.Drawing.Point(15, 22)
        Me.UltraLabel50.Name = "UltraLabel50"
        Me.UltraLabel50.Size = New System.Drawing.Size(160, 14)
        Me.UltraLabel50.TabIndex = 160
        Me.UltraLabel50.Text = "Factura a Nombre y cuanta de:"
        '
        'txtNidCarta
        '
        Me.txtNidCarta.Enabled = False
        Me.txtNidCarta.Location = New System.Drawing.Point(212, 11)
        Me.txtNidCarta.Name = "txtNidCarta"
        Me.txtNidCarta.NullText = "Obligatorio"
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance48.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNidCarta.NullTextAppearance = Appearance48
        Me.txtNidCarta.Size = New System.Drawing.Size(29, 21)
        Me.txtNidCarta.TabIndex = 201
        Me.txtNidCarta.Visible = False
        '
        'txtCarta
        '
        Me.txtCarta.Enabled = False
        Me.txtCarta.Location = New System.Drawing.Point(90, 41)
        Me.txtCarta.Name = "txtCarta"
        Me.txtCarta.NullText = "Obligatorio"
        Appearance49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance49.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCarta.NullTextAppearance = Appearance49
        Me.txtCarta.Size = New System.Drawing.Size(121, 21)
        Me.txtCarta.TabIndex = 4
        '
        'btnCarta
        '
        Me.btnCarta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCarta.Location = New System.Drawing.Point(213, 40)
        Me.btnCarta.Name = "btnCarta"
        Me.btnCarta.Size = New System.Drawing.Size(25, 21)
        Me.btnCarta.TabIndex = 2
        Me.btnCarta.Text = "?"
        '
        'UltraLabel33
        '
        Appearance50.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel33.Appearance = Appearance50
        Me.UltraLabel33.AutoSize = True
        Me.UltraLabel33.Location = New System.Drawing.Point(3, 43)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(91, 14)
        Me.UltraLabel33.TabIndex = 200
        Me.UltraLabel33.Text = "Carta No Adeudo"
        '
        'lblFechadeFondeo
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.lblFechadeFondeo.Appearance = Appearance51
        Me.lblFechadeFondeo.AutoSize = True
        Me.lblFechadeFondeo.Location = New System.Drawing.Point(3, 14)
        Me.lblFechadeFondeo.Name = "lblFechadeFondeo"
        Me.lblFechadeFondeo.Size = New System.Drawing.Size(86, 14)
        Me.lblFechadeFondeo.TabIndex = 28
        Me.lblFechadeFondeo.Text = "Fecha de Salida"
        '
        'txtFechaSalida
        '
        Appearance52.BackColorDisabled = System.Drawing.Color.Beige
        Me.txtFechaSalida.Appearance = Appearance52
        Me.txtFechaSalida.DateTime = New Date(2009, 8, 18, 0, 0, 0, 0)
        Me.txtFechaSalida.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtFechaSalida.Enabled = False
        Me.txtFechaSalida.Location = New System.Drawing.Point(90, 10)
        Me.txtFechaSalida.MaskInput = "{LOC}dd/mm/yyyy hh:mm"
        Me.txtFechaSalida.Name = "txtFechaSalida"
        Me.txtFechaSalida.NullText = "Obligatorio"
        Me.txtFechaSalida.Size = New System.Drawing.Size(121, 21)
        Me.txtFechaSalida.TabIndex = 1
        Me.txtFechaSalida.Value = New Date(2009, 8, 18, 0, 0, 0, 0)
        '
        'grpEncabezado
        '
        Me.grpEncabezado.Controls.Add(Me.lstCodigos)
        Me.grpEncabezado.Controls.Add(Me.dtpFechaDeCreacion)
        Me.grpEncabezado.Controls.Add(Me.txtEstado)
        Me.grpEncabezado.Controls.Add(Me.UltraLabel26)
        Me.grpEncabezado.Controls.Add(Me.txtEmisor)
        Me.grpEncabezado.Controls.Add(Me.UltraLabel27)
        Me.grpEncabezado.Controls.Add(Me.UltraLabel28)
        Me.grpEncabezado.Controls.Add(Me.txtCodigo)
        Me.grpEncabezado.Controls.Add(Me.UltraLabel29)
        Me.grpEncabezado.Location = New System.Drawing.Point(269, 5)
        Me.grpEncabezado.Name = "grpEncabezado"
        Me.grpEncabezado.Size = New System.Drawing.Size(445, 79)
        Me.grpEncabezado.TabIndex = 36
        Me.grpEncabezado.Text = "Encabezado del Documento"
        '
        'lstCodigos
        '
        Me.lstCodigos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.codigo})
        Me.lstCodigos.Location = New System.Drawing.Point(166, 20)
        Me.lstCodigos.Name = "lstCodigos"
        Me.lstCodigos.Size = New System.Drawing.Size(45, 22)
        Me.lstCodigos.TabIndex = 26
        Me.lstCodigos.UseCompatibleStateImageBehavior = False
        Me.lstCodigos.Visible = False
        '
        'dtpFechaDeCreacion
        '
        Appearance53.BackColorDisabled = System.Drawing.Color.White
        Me.dtpFechaDeCreacion.Appearance = Appearance53
        Me.dtpFechaDeCreacion.DateTime = New Date(2009, 8, 18, 0, 0, 0, 0)
        Me.dtpFechaDeCreacion.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.dtpFechaDeCreacion.Enabled = False
        Me.dtpFechaDeCreacion.Location = New System.Drawing.Point(302, 21)
        Me.dtpFechaDeCreacion.Name = "dtpFechaDeCreacion"
        Me.dtpFechaDeCreacion.ReadOnly = True
        Me.dtpFechaDeCreacion.Size = New System.Drawing.Size(134, 21)
        Me.dtpFechaDeCreacion.TabIndex = 2
        Me.dtpFechaDeCreacion.Value = New Date(2009, 8, 18, 0, 0, 0, 0)
        '
        'txtEstado
        '
        Appearance54.BackColorDisabled = System.Drawing.Color.White
        Me.txtEstado.Appearance = Appearance54
        Me.txtEstado.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEstado.Enabled = False
        Me.txtEstado.Location = New System.Drawing.Point(45, 53)
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(166, 21)
        Me.txtEstado.TabIndex = 0
        Me.txtEstado.Text = "Elaboracion"
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Location = New System.Drawing.Point(6, 57)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(43, 15)
        Me.UltraLabel26.TabIndex = 7
        Me.UltraLabel26.Text = "Estado"
        '
        'txtEmisor
        '
        Appearance55.BackColorDisabled = System.Drawing.Color.White
        Me.txtEmisor.Appearance = Appearance55
        Me.txtEmisor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEmisor.Enabled = False
        Me.txtEmisor.Location = New System.Drawing.Point(303, 51)
        Me.txtEmisor.Name = "txtEmisor"
        Me.txtEmisor.ReadOnly = True
        Me.txtEmisor.Size = New System.Drawing.Size(133, 21)
        Me.txtEmisor.TabIndex = 4
        Me.txtEmisor.Text = "Rodrigo Salinas"
        '
        'UltraLabel27
        '
        Me.UltraLabel27.Location = New System.Drawing.Point(222, 53)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(37, 17)
        Me.UltraLabel27.TabIndex = 5
        Me.UltraLabel27.Text = "Emisor"
        '
        'UltraLabel28
        '
        Me.UltraLabel28.Location = New System.Drawing.Point(222, 25)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(89, 16)
        Me.UltraLabel28.TabIndex = 2
        Me.UltraLabel28.Text = "Fecha Creacion"
        '
        'txtCodigo
        '
        Appearance56.BackColorDisabled = System.Drawing.Color.White
        Me.txtCodigo.Appearance = Appearance56
        Me.txtCodigo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(45, 20)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(161, 21)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Text = "API-120208-0001"
        '
        'UltraLabel29
        '
        Me.UltraLabel29.Location = New System.Drawing.Point(6, 25)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(53, 16)
        Me.UltraLabel29.TabIndex = 0
        Me.UltraLabel29.Text = "Codigo"
        '
        'PUERTOSBindingSource1
        '
        Me.PUERTOSBindingSource1.DataMember = "PUERTOS"
        Me.PUERTOSBindingSource1.DataSource = Me.DSAuxiliar1BindingSource
        '
        'DSAuxiliar1BindingSource
        '
        Me.DSAuxiliar1BindingSource.DataSource = Me.DS_Auxiliar1
        Me.DSAuxiliar1BindingSource.Position = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 131)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(730, 406)
        Me.UltraTabControl1.TabIndex = 87
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Detalle"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Archivos"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Facturacion"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(658, 404)
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.txtFechaSalida)
        Me.UltraGroupBox4.Controls.Add(Me.btnVerDocumento)
        Me.UltraGroupBox4.Controls.Add(Me.txtNidCarta)
        Me.UltraGroupBox4.Controls.Add(Me.txtCarta)
        Me.UltraGroupBox4.Controls.Add(Me.lblFechadeFondeo)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel33)
        Me.UltraGroupBox4.Controls.Add(Me.btnCarta)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(16, 9)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(248, 71)
        Me.UltraGroupBox4.TabIndex = 88
        '
        'btnVerDocumento
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.Image = My.Resources.Resources.Buscar32
        Appearance58.ImageBackground = My.Resources.Resources.Buscar32
        Me.btnVerDocumento.Appearance = Appearance58
        Me.btnVerDocumento.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnVerDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerDocumento.Location = New System.Drawing.Point(212, 39)
        Me.btnVerDocumento.Name = "btnVerDocumento"
        Me.btnVerDocumento.Size = New System.Drawing.Size(25, 24)
        Me.btnVerDocumento.TabIndex = 202
        Me.btnVerDocumento.Visible = False
        '
        'BSPuertos
        '
        Me.BSPuertos.DataMember = "PUERTOS"
        '
        'PUERTOSBindingSource
        '
        Me.PUERTOSBindingSource.DataMember = "PUERTOS"
        Me.PUERTOSBindingSource.DataSource = Me.DS_Auxiliar1
        '
        'BSRemolcadores
        '
        Me.BSRemolcadores.DataMember = "EMP_REMOLCADORES"
        Me.BSRemolcadores.DataSource = Me.DS_Auxiliar1
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me
        '
        'UltraGauge1
        '
        segmentedDigitalGauge1.BoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        solidFillBrushElement1.Color = System.Drawing.Color.DarkKhaki
        segmentedDigitalGauge1.BrushElements.Add(solidFillBrushElement1)
        segmentedDigitalGauge1.Digits = 4
        solidFillBrushElement2.Color = System.Drawing.Color.PaleGoldenrod
        segmentedDigitalGauge1.FontBrushElements.Add(solidFillBrushElement2)
        segmentedDigitalGauge1.StrokeElement = strokeElement1
        segmentedDigitalGauge1.Text = "0.123"
        solidFillBrushElement3.Color = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        segmentedDigitalGauge1.UnlitBrushElements.Add(solidFillBrushElement3)
        Me.UltraGauge1.Gauges.Add(segmentedDigitalGauge1)
        Me.UltraGauge1.Location = New System.Drawing.Point(340, 302)
        Me.UltraGauge1.Name = "UltraGauge1"
        Me.UltraGauge1.Size = New System.Drawing.Size(250, 100)
        Me.UltraGauge1.TabIndex = 190
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.txtref)
        Me.UltraGroupBox5.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel43)
        Me.UltraGroupBox5.Controls.Add(Me.txtImporte)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel46)
        Me.UltraGroupBox5.Controls.Add(Me.txtRefAlfa)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel47)
        Me.UltraGroupBox5.Controls.Add(Me.txtArchivo)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel45)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(15, 166)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(614, 127)
        Me.UltraGroupBox5.TabIndex = 191
        Me.UltraGroupBox5.Text = "Información de Pago"
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtref
        '
        Me.txtref.AcceptsReturn = True
        Appearance37.BackColorDisabled = System.Drawing.Color.Beige
        Appearance37.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtref.Appearance = Appearance37
        Me.txtref.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtref.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtref.Enabled = False
        Me.txtref.Location = New System.Drawing.Point(16, 64)
        Me.txtref.Name = "txtref"
        Me.txtref.NullText = "Obligatorio"
        Appearance38.AlphaLevel = CType(200, Short)
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance38.ForeColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtref.NullTextAppearance = Appearance38
        Me.txtref.Size = New System.Drawing.Size(171, 21)
        Me.txtref.TabIndex = 190
        Me.txtref.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'capitaniaPermisoSalida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(730, 537)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.grpEncabezado)
        Me.Name = "capitaniaPermisoSalida"
        Me.Text = "Permiso De Salida"
        Me.Controls.SetChildIndex(Me.grpEncabezado, 0)
        Me.Controls.SetChildIndex(Me.UltraTabControl1, 0)
        Me.Controls.SetChildIndex(Me.UltraGroupBox4, 0)
        Me.Controls.SetChildIndex(Me.BarraSuperior1, 0)
        CType(Me.errorProviderForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grpDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetalle.ResumeLayout(False)
        Me.grpDetalle.PerformLayout()
        CType(Me.txtCodigoSalida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRemolcadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DS_Auxiliar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaladoPopa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaladoProa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.totalCarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totalPasajeros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCapitan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaZarpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMuelles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtCargaPuerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasajerosPuerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBandera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtRfc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccionFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreshWater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCombustible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEslora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumTripulantes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMatricula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTRB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtImporte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefAlfa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArchivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRfcFacturacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNidCarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechaSalida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEncabezado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEncabezado.ResumeLayout(False)
        Me.grpEncabezado.PerformLayout()
        CType(Me.dtpFechaDeCreacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmisor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PUERTOSBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSAuxiliar1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.BSPuertos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSMuelles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PUERTOSBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PUERTOSBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSRemolcadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtref, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
