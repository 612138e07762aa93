' Designer half of a Windows Form that holds layout panels, a split container, labels, a numeric
' editor and a grid combo, plus fields for a date, a data row, a data set and a ZV reference.
Imports System.IO.StreamReader
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports SDS.Constants
Imports SDS.Common
Imports Infragistics.Win.UltraWinToolbars
Imports ElroVio.sdsDeclarations
Imports MySql.Data.MySqlClient
Imports SDSLC
Imports SDS.Components


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgZV

    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container stays Nothing when no component needing disposal was added, so the
            ' check avoids a null call; when disposing is False, managed components are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its resources even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LabelKredNr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LFNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nCost As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelNCOST As Infragistics.Win.Misc.UltraLabel

    Public newDatum As Date

    Private rw As DataRow

    Private cdVorlagen As DataSet

    Private ownerF As ZV


End Class
