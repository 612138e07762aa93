' Shows the StmVorlagen rows whose TypCopy matches one kind in a read-only grid sorted by
' Bezeichnung, and gives the host the Vorlage value of the active row. loadTemplates makes sure
' the table is present in the shared DataSet1, builds a filtered DataView that the grid binds to,
' sets isLoaded and activates a row. InitializeLayout then leaves only Bezeichnung visible. A
' double click on a data row raises TemplateDoubleClicked, and the host reads
' selectedTemplateValue at that point.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Lists the print templates (StmVorlagen) of one kind, e.g. letters, for choosing a template.
''' selectedTemplateValue is the template document (column Vorlage) of the active row, "" when
''' none is chosen. A double click on a template raises TemplateDoubleClicked.
''' </summary>
Public Class sdsTextTemplateSelector

    Public Event TemplateDoubleClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Set only after the view is bound, and never reset.
    ''' </summary>
    Private _isLoaded As Boolean = False
    ''' <summary>
    ''' A new view is built on each load and replaces the grid's data source.
    ''' </summary>
    Private TemplateView As DataView = Nothing

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public ReadOnly Property isLoaded() As Boolean
        Get
            Return _isLoaded
        End Get
    End Property

    Public ReadOnly Property selectedTemplateValue() As String
        Get
            Try
                With UltraGrid1
                    If IsNothing(.ActiveRow) Then Return ""
                    ' Rows that are not data rows, such as group-by rows, yield "" just as having
                    ' no active row does.
                    If Not .ActiveRow.IsDataRow Then Return ""
                    Dim v As Object = .ActiveRow.Cells("Vorlage").Value
                    If IsNothing(v) OrElse IsDBNull(v) Then Return ""
                    Return v.ToString
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Loads the templates of this kind (StmVorlagen.TypCopy) and activates the one with PreselectID,
    ''' otherwise the first.
    ''' </summary>
    Public Sub loadTemplates(ByVal Struktur As sdsDeclarations.DruckVorlagenStruktur, Optional ByVal PreselectID As Long = 0)
        Try
            With Stg.cdFaktura.DataSet1
                ' A table already present in DataSet1 is reused as it is and not reloaded.
                If Not .Tables.Contains("StmVorlagen") Then Stg.cdFaktura.loadDaten("StmVorlagen", "")
                TemplateView = New DataView(.Tables("StmVorlagen"))
            End With
            With TemplateView
                ' The kind is compared as an integer. For example, kind value 3 gives the filter
                ' "TypCopy=3".
                .RowFilter = "TypCopy=" & CInt(Struktur).ToString
                .Sort = "Bezeichnung"
                ' The view is read-only, so the grid cannot add, change or delete templates.
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = TemplateView
            _isLoaded = True

            ' With no matching templates, no row is activated and selectedTemplateValue returns
            ' "".
            If UltraGrid1.Rows.Count > 0 Then
                If PreselectID > 0 Then
                    SGrid.suchRow(UltraGrid1, "ID", PreselectID.ToString, True, False)
                End If
                ' When PreselectID is 0, or suchRow activates no row, the first row in Bezeichnung
                ' order becomes active.
                If IsNothing(UltraGrid1.ActiveRow) Then UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlagen laden")
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' Every column except Bezeichnung is hidden, including Vorlage. Its cell value can
            ' still be read through selectedTemplateValue.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Override.RowSelectors = DefaultableBoolean.False
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                If clm.Key = "Bezeichnung" Then
                    clm.Header.Caption = "Vorlage"
                    clm.CellActivation = Activation.NoEdit
                Else
                    clm.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            ' Double clicks on rows that are not data rows raise nothing.
            If e.Row.IsDataRow Then RaiseEvent TemplateDoubleClicked(Me, EventArgs.Empty)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class

''' <summary>
''' The same template selector under the name the renamed designers use (Druck).
''' </summary>
Public Class drabetroTextTemplateSelector
    Inherits sdsTextTemplateSelector
End Class
