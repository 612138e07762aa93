' Builds ready-bound UltraCombo editors and a grid value list for invoice billing types and ledger
' accounts. Each combo builder creates a new UltraCombo, binds it to a data source, and sets
' ValueMember and DisplayMember. Some builders also trim the drop-down layout. On any exception
' the builder reports the message through sdsMessage and returns Nothing, so callers must check
' for Nothing before attaching the combo. The ledger-account builders all read from
' cdFaktura.SachKonten, and several choose the shown column from the same SachKontoDisplay
' mapping.
Namespace sdsEditorCombos
<HideModuleName()> _
Public Module GetEditorCombo
  ''' <summary>
  ''' Binds the InvoiceBillingType source directly, passing StatisticData through, with no filter
  ''' and the default layout.
  ''' </summary>
  Public Function TypeInvoiceBilling(Optional ByVal StatisticData As Boolean = False) As Infragistics.Win.UltraWinGrid.UltraCombo
    Try
      Dim ui As New Infragistics.Win.UltraWinGrid.UltraCombo
      With ui
        .DataSource = New InvoiceBillingType(StatisticData)
        .ValueMember = "id"
        .DisplayMember = "Bezeichnung"
      End With
      Return ui
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return Nothing
    End Try
  End Function
  ''' <summary>Combo für Invoicetype erstellen</summary>
  ''' <param name="SourceFilter">Selektion für einschränken</param>
  ''' <param name="SetLayout">Layout set/show</param>
  Public Function TypeInvoiceBilling(ByVal SourceFilter As String, Optional ByVal SetLayout As Boolean = False) As Infragistics.Win.UltraWinGrid.UltraCombo
    Try
      Dim ui As New Infragistics.Win.UltraWinGrid.UltraCombo
      With ui
        ' Wrapping the source in a DataView lets RowFilter restrict rows without changing the
        ' source. This overload always builds the source with True. An invalid filter expression
        ' throws and ends in the Catch, which returns Nothing.
        Dim x As New DataView(New InvoiceBillingType(True))
        x.RowFilter = SourceFilter
        .DataSource = x
        .ValueMember = "id"
        .DisplayMember = "Bezeichnung"
      End With
      ' Only with SetLayout does the combo reject free text (DropDownList) and hide the header row
      ' and the id value column, leaving the description visible in the list.
      If SetLayout Then
        With ui
          .DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
          .DropDownWidth = 300
          .DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
          .DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        End With
        With ui.DisplayLayout.Bands(0)
          .ColHeadersVisible = False
          .Columns("id").Hidden = True
        End With
      End If
      Return ui
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Registers a two-entry value list under sKey on the given layout, once only. Because of the
  ''' Exists check, repeated calls with the same key leave the existing list unchanged. The stored
  ''' values are -1 and DBNull. Errors go to MsgBox rather than sdsMessage.
  ''' </summary>
  Public Sub AccountTypeMisc(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout, Optional ByVal sKey As String = "acEXP")
    Try
      If Not e.ValueLists.Exists(sKey) Then
        Dim vl As New Infragistics.Win.ValueList
        With vl
          .Key = sKey
          With .ValueListItems
            .Add(-1, "Aufwand")
            .Add(System.DBNull.Value, "Erlösschmälerung - Abzug")
          End With
        End With
        e.ValueLists.Add(vl)
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub
  Public Function SachKonten(Optional ByVal DisplayType As sdsDeclarations.SachKontoDisplay = sdsDeclarations.SachKontoDisplay.UseCFG) As Infragistics.Win.UltraWinGrid.UltraCombo
    Try
      Dim ui As New Infragistics.Win.UltraWinGrid.UltraCombo
      With ui
        .DataSource = cdFaktura.SachKonten.ToView(False)
        .ValueMember = "Konto"
        ' UseCFG takes the column name from the user configuration. Any enum value not tested here
        ' falls through to Bezeichnung.
        If DisplayType = sdsDeclarations.SachKontoDisplay.UseCFG Then
          .DisplayMember = CFG.User.showColumnSachkonto
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.CaptionNumber Then
          .DisplayMember = "kn"
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.NumberCaption Then
          .DisplayMember = "nk"
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.Number Then
          .DisplayMember = "Konto"
        Else
          .DisplayMember = "Bezeichnung"
        End If
      End With
      Return ui
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return Nothing
    End Try
  End Function
  Public Function DatevAccountList(Optional ByVal DisplayType As sdsDeclarations.SachKontoDisplay = sdsDeclarations.SachKontoDisplay.UseCFG) As Infragistics.Win.UltraWinGrid.UltraCombo
    Try
      Dim ui As New Infragistics.Win.UltraWinGrid.UltraCombo
      With ui
        ' Works on a copy, so the rows added below never reach the shared SachKonten table.
        Dim dt As System.Data.DataTable = cdFaktura.SachKonten.Table.Copy

        Dim drs() As System.Data.DataRow = dt.Select("Vorgang=0")
        If drs.Length > 0 Then
          For Each dr As System.Data.DataRow In drs
            ' For each row with Vorgang 0, an extra row carries the same Konto and MWST with 20 in
            ' the last listed column. The same account number can then appear with two different
            ' keys.
            dt.Rows.Add(System.DBNull.Value, dr("Konto"), System.DBNull.Value, System.DBNull.Value, dr("MWST"), System.DBNull.Value, System.DBNull.Value, 20)
          Next
        End If

        ' keyacc combines Vorgang, an underscore and MWST times 100. A negative Vorgang gives an
        ' empty key. The list shows Konto but stores this composite key as the value.
        dt.Columns.Add("keyacc", GetType(String), "iif(isnull(Vorgang,0)>=0,Vorgang + '_' + (MWST * 100),'')")
        .DataSource = dt
        .DisplayMember = "Konto"
        .ValueMember = "keyacc"
      End With
      Return ui
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return Nothing
    End Try
  End Function
  Public Function SachKontenUseDropDown(Optional ByVal DisplayType As sdsDeclarations.SachKontoDisplay = sdsDeclarations.SachKontoDisplay.UseCFG, _
                                        Optional ByVal LimitedToList As Boolean = True) As Infragistics.Win.UltraWinGrid.UltraCombo
    Try
      Dim ui As New Infragistics.Win.UltraWinGrid.UltraCombo
      With ui
        ' When LimitedToList is False, the combo keeps its default style, which allows typed
        ' values outside the list.
        If LimitedToList Then .DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        .DataSource = cdFaktura.SachKonten.ToView(True)
        .ValueMember = "Konto"
        If DisplayType = sdsDeclarations.SachKontoDisplay.UseCFG Then
          .DisplayMember = CFG.User.showColumnSachkonto
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.CaptionNumber Then
          .DisplayMember = "kn"
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.NumberCaption Then
          .DisplayMember = "nk"
        ElseIf DisplayType = sdsDeclarations.SachKontoDisplay.Number Then
          .DisplayMember = "Konto"
        Else
          .DisplayMember = "Bezeichnung"
        End If
      End With
      With ui.DisplayLayout
        .Bands(0).ColHeadersVisible = False
        ' In the drop-down, only Konto (fixed at 80 wide) and Bezeichnung stay visible, whatever
        ' column DisplayMember uses. Every other column is hidden.
        For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Bands(0).Columns
          If col.Key = "Konto" Then
            col.Width = 80
          ElseIf col.Key = "Bezeichnung" Then
          Else
            col.Hidden = True
          End If
        Next
      End With
      Return ui
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return Nothing
    End Try
  End Function
End Module
End Namespace
