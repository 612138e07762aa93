Imports SDSLC
Imports SDSLC.Utilities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgSDSREG
    Inherits System.Windows.Forms.Form

    'Class to define the new Registration Dialog on Startup

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose always runs, even if disposing the component
        ' container throws, so the window handle and child controls are still released.
        Try
            ' The container only holds the designer's non-control components and can be Nothing
            ' when none were created. It is only disposed when disposing is True, because managed
            ' objects must not be touched during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdCustomerInput As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panInfoRegOnce As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdBack1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBack2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBack3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraOptionLcFile As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lcName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents panLcName As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelConnect As Infragistics.Win.Misc.UltraLabel

#Region "Declarations/Objects/Vars"


    'Holds the checked information for SDSLC 
    Private ApplicationType As TypSdsApplication

    'Holds the version digs for the Application

    'Holds the Customer LC
    Public CustomerLC() As Byte

    'Holds the Customer Application LC (maybe diffrent from the Customer LC 
    Public ApplicationLC() As Byte

    'Holds the Result from the Form call in the Main Form
#End Region


End Class
