' Registers Infragistics value lists on a grid layout so that coded cell values appear as readable
' text, pictures or formatted rates. Every routine first checks the list key and builds nothing
' when it already exists, so repeated calls on the same layout add no duplicates, but later data
' or arguments are then ignored. Errors are caught and shown with sdsMessage instead of reaching
' the caller. setting_Cell_MWST also binds its list to a column and sets that column's mask and
' format.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports ElroVio.sdsDeclarations
Imports ElroVio.sdsExceptions
Imports System.Reflection


Namespace IGValueList
Module IGValueList
    ''' <summary>
    ''' Erstellt und initialisiert eine Stringliste für das Layout L
    ''' </summary>
    ''' <param name="L">Displaylayout der Liste</param>
    ''' <param name="ListKey">Schlüssel der Liste</param>
    ''' <param name="ListData">Daten</param>
    Public Sub addStringValueListe(ByVal L As UltraGridLayout, ByVal ListKey As String, ByVal ListData() As String)
        Try
            With L.ValueLists
                If Not .Exists(ListKey) Then
                    .Add(ListKey)
                    Dim VL As ValueList = .Item(ListKey)
                    For i = 0 To ListData.Length - 1
                        ' The array position is the stored value and the string its display text,
                        ' so {"a","b"} gives 0 → a and 1 → b.
                        VL.ValueListItems.Add(i, ListData(i))
                    Next i
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, vbOKOnly, "Werteliste laden")
        End Try
    End Sub
    Public Sub setting_Cell_MWST(ByVal G As UltraGrid _
                                 , ByVal col As UltraGridColumn _
                                 , Optional ByVal sMask As String = "nnn.nn %" _
                                 , Optional ByVal sFormat As String = "##0.00 '%'" _
                                 )
        Try
            ' Rates come from the StmMWSt table of cdFaktura, sorted ascending by MWST so the
            ' drop-down lists them from low to high.
            Dim dv As New DataView(cdFaktura.DataSet1.Tables("StmMWSt"))
            dv.Sort = "MWST"
            With G.DisplayLayout
                If Not .ValueLists.Exists("MWST") Then

                    .ValueLists.Add("MWST")
                    For i As Int32 = 0 To dv.Count - 1
                        ' The raw rate is the stored value and the formatted text is what the user
                        ' sees; with the default format, 19 shows as 19.00 % with the culture's
                        ' decimal separator.
                        .ValueLists("MWST").ValueListItems.Add(dv(i).Item("MWST"), Format(dv(i).Item("MWST"), sFormat))
                    Next

                End If
            End With
            With col
                ' Binds the shared list even when it existed before, so a different sFormat
                ' changes only the column format, not the list texts.
                .ValueList = G.DisplayLayout.ValueLists("MWST")
                .Style = ColumnStyle.DropDownList
                .Width = 55
                .CellAppearance.TextHAlign = HAlign.Right
                .MaskInput = sMask
                .Format = sFormat
                .PromptChar = Chr(0)  ' zeige kein Promptchar
                .MinValue = 0
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, vbOKOnly, "Format MWST")
        End Try
    End Sub


    ''' <summary>
    ''' Erstellt und initialisiert eine Valuelist für den Stufen im Belegvorgang
    ''' </summary>
    ''' <param name="L">DisplayLayout der Liste</param>
    ''' <param name="ListIMG">Bildliste aus dem Contextmenu</param>
    ''' <param name="ListKey">Schlüssel der Liste</param>
    Public Sub addInvoiceProcessState(ByVal L As UltraGridLayout, ByVal ListIMG As ImageList _
                                      , Optional ByVal ListKey As String = "ValS")
        Try
            With L
                If Not .ValueLists.Exists(ListKey) Then
                    Dim VL As New Infragistics.Win.ValueList()
                    VL.Key = ListKey
                    Dim StateInvoice As typeStateInvoice
                    For i = 1 To 8
                        ' Values 1 to 8 are cast to typeStateInvoice, and each entry's text is the
                        ' ToString of that value.
                        StateInvoice = i
                        VL.ValueListItems.Add(i, StateInvoice.ToString)
                    Next i
                    VL.DisplayStyle = ValueListDisplayStyle.DisplayTextAndPicture
                    ' Pictures go to entries by collection position, taking image-list indexes 1,
                    ' 2, 0 and 3; ListIMG needs at least four images or the exception handler
                    ' runs.
                    VL.ValueListItems(1).Appearance.Image = ListIMG.Images(1)
                    VL.ValueListItems(2).Appearance.Image = ListIMG.Images(2)
                    VL.ValueListItems(3).Appearance.Image = ListIMG.Images(0)
                    VL.ValueListItems(4).Appearance.Image = ListIMG.Images(3)
                    .ValueLists.Add(VL)
                    VL.DisplayStyle = ValueListDisplayStyle.DisplayTextAndPicture
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, vbOKOnly, "Werteliste")
        End Try
    End Sub

    ''' <summary>
    ''' Setzt das DropDown List für die Belegarten ein
    ''' </summary>
    ''' <param name="e">DisplayLayout des Grid</param>
    Public Sub addValueListTypeInvoice(ByVal e As UltraGridLayout, Optional ByVal vlKey As String = "keyB")
        Try
            With e
                If Not .ValueLists.Exists(vlKey) Then
                    Dim VL As New ValueList
                    VL.Key = vlKey
                    ' Value 0 gets a blank text so rows without a document type show an empty
                    ' cell.
                    VL.ValueListItems.Add(0, " ")
                    For i As Integer = 1 To 6
                        ' Types 1 to 6 take their short names from InvoiceTypeShort.
                        VL.ValueListItems.Add(i, InvoiceTypeShort(i))
                    Next
                    .ValueLists.Add(VL)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Initialisiert eine Werteliste für die Lesebestätigung
    ''' </summary>
    ''' <param name="e">DisplayLayout des Grid</param>
    ''' <param name="vlKey">Schlüssel für die Liste</param>
    Public Sub addValueListEmailConfirmation(ByVal e As UltraGridLayout _
                                             , Optional ByVal vlKey As String = "dodn")
        Try
            With e
                If Not .ValueLists.Exists(vlKey) Then
                    Dim VL As New ValueList
                    VL.Key = vlKey

                    With VL
                        ' Only -1 has an entry, the value CInt(True) gives in VB; any other cell
                        ' value finds no item here and so shows no picture.
                        .ValueListItems.Add(-1, "Lesebestätigung")
                        ' Index 0 is the single entry just added.
                        .ValueListItems(0).Appearance.Image = My.Resources.MailOpenOK3
                        .DisplayStyle = ValueListDisplayStyle.DisplayTextAndPicture
                    End With
                    e.ValueLists.Add(VL)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

End Module
End Namespace
