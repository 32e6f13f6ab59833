' Designer half of a form that inherits DefaultForm and implements MFB, holding the component
' container and the Infragistics editors, labels, group box, flow layout and tooltip managers the
' form uses. The constructor calls InitializeComponent, and Dispose releases the container before
' handing off to the base form.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports MdlGeneralesEX.MGeneralesEX
Imports MdlGeneralesEX
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Collections.Generic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class capitaniaPermisoSalida
    Inherits MdlGeneralesEX.DefaultForm
    Implements MdlGeneralesEX.MFB

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose and only if the container was
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        ' Base disposal runs on every path, after the owned components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtRfcFacturacion As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFac As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel50 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtImporte As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtref As Infragistics.Win.UltraWinEditors.UltraTextEditor

#Region " Funciones y Sub Generales "
    ''' <summary>
    ''' Typed as Object, so any use of it needs late binding or a cast.
    ''' </summary>
    Private objParent As Object

#End Region

End Class
