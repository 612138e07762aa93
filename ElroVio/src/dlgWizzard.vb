' A Windows Forms dialog built on an Infragistics tab control, with text, name and numeric
' editors. Each constructor runs the designer's InitializeComponent, stores the dialog type in
' typF and uses it to pick the visible tab from UltraTabControl1.Tabs; the second constructor also
' keeps an ID. Callers exchange data with the dialog through its public fields. A failure while
' choosing the tab is shown with sdsMessage instead of being thrown.
Imports SDS.Import

Partial Public Class dlgWizzard

    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents strText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents strName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tblRows As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tblCols As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents fldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Public fields for the caller to set or read; apart from typF, nothing in this class assigns
    ''' them beyond their initial values.
    ''' </summary>
    Public obj As Object
    Public typF As typFrmDialog
    Public dlgR As System.Windows.Forms.DialogResult
    Public viewData As System.Data.DataView = Nothing
    Public GridRows() As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
    Public GridSelected As Infragistics.Win.UltraWinGrid.Selected = Nothing
    Public valBrutto As Double
    Public valNetto As Double
    ''' <summary>
    ''' Set only by the second constructor, so it stays 0 when the form is built with the first.
    ''' </summary>
    Private valID As Long

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal typ As typFrmDialog)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Try
            typF = typ
            ' typF is assigned before this line, so it keeps the requested type even if no
            ' matching tab exists and the exception is caught.
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(typ)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Works like the first constructor but first stores ID in valID.
    ''' </summary>
    Public Sub New(ByVal typ As typFrmDialog, ByVal ID As Int64)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Try
            valID = ID
            typF = typ
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(typ)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a disposing call releases the designer's components; a call with disposing False
        ' skips them and goes straight to the base Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
