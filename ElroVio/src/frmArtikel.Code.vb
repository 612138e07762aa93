' Edits the articles of one price list. Picking a product group in GridPGP loads that group's
' articles into GridArtikel, and activating an article row copies its values into the edit area on
' the right. Saving copies the editor values back into a DataRow and persists them through
' ArtikelData. Several fields are shared by these handlers: isLoading and isReadingArtikel keep
' code-driven value changes from counting as edits, rwArtikel and isNewArtikel say which row the
' edit area belongs to, and the hasArtikelChanged check box is the dirty flag that enables OK/Undo
' and triggers the save prompt. Toolbar keys switch between the article, surcharge (ZuAb) and
' reference-value (RW) pages, and each page's grid saves right after a row is committed.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Die Artikel einer Preisliste: Produktgruppen (GridPGP), Artikel (GridArtikel) mit dem
''' Bearbeitungsbereich rechts, Zu- und Abschläge (GridZuAb) und Richtwerte (GridRW).
''' </summary>
Partial Public Class frmArtikel

#Region "Laden"

    ''' <summary>
    ''' isLoading stays True while the data sources are bound. Until it is cleared, the change
    ''' handlers wired below and both grids' AfterRowActivate handlers return at once, so binding
    ''' neither marks the article dirty nor reads rows early. The Catch clears it as well, so edits
    ''' are tracked after a failed load.
    ''' </summary>
    Private Sub frmArtikel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            isLoading = True
            Me.Text = "Artikelverwaltung - " & PreislistenName
            ' All saves in this file go through this object, including article, group, surcharge,
            ' reference-value and image saves.
            ArtikelData = New clsDataArtikelliste(WgpID, PreislistenName, PreislistenTyp)

            ' Netto/Brutto-Paare für Einkauf und Verkauf
            clsNetto = New clsEditorPreis(EK, MWST, EKB)
            ' Both objects share the MWST editor. Their PriceDataChanged events go to
            ' clsPreis_PriceDataChanged, which refreshes the markup percentage after every
            ' recalculation.
            clsBrutto = New clsEditorPreis(VK, MWST, VKB)

            ' Die Felder, die beim Speichern in die Artikelzeile geschrieben werden
            editControls = New Collection
            ' Each key is the article column that the editor maps to. readArtikel and
            ' speichernArtikel look editors up through these keys, so a renamed key must also
            ' change in their key arrays.
            editControls.Add(Bezeichnung, "Bezeichnung")
            editControls.Add(Mengeneinheit, "ME")
            editControls.Add(EK, "EK")
            editControls.Add(VK, "VK")
            editControls.Add(MWST, "MWST")
            editControls.Add(BestellNr, "BestellNr")
            editControls.Add(Lieferant, "Lieferant")
            editControls.Add(EAN, "EAN")
            editControls.Add(DIN, "DIN")
            editControls.Add(Bemerkung, "Bemerkung")
            editControls.Add(checkList, "gelistet")
            editControls.Add(checkWork, "keyZ")
            editControls.Add(RW, "VKRW")
            editControls.Add(optKeyA, "keyA")
            editControls.Add(optKeyS, "keyS")
            ' Every registered editor reports to editControl_ValueChanged, which sets the dirty
            ' flag. Which event gets hooked depends on the editor type. UltraCombo hooks
            ' TextChanged as well as ValueChanged, so typing text that matches no list item also
            ' counts as an edit. optKeyA and optKeyS have their own handler, optKey_ValueChanged.
            For Each c As Object In editControls
                If TypeOf c Is Infragistics.Win.UltraWinEditors.UltraCheckEditor Then
                    AddHandler CType(c, Infragistics.Win.UltraWinEditors.UltraCheckEditor).CheckedChanged, AddressOf editControl_ValueChanged
                ElseIf TypeOf c Is UltraCombo Then
                    AddHandler CType(c, UltraCombo).ValueChanged, AddressOf editControl_ValueChanged
                    AddHandler CType(c, UltraCombo).TextChanged, AddressOf editControl_ValueChanged
                ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                    AddHandler CType(c, Infragistics.Win.UltraWinEditors.UltraNumericEditor).ValueChanged, AddressOf editControl_ValueChanged
                ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraTextEditor Then
                    AddHandler CType(c, Infragistics.Win.UltraWinEditors.UltraTextEditor).ValueChanged, AddressOf editControl_ValueChanged
                ElseIf TypeOf c Is sdsUltraTextEditor Then
                    AddHandler CType(c, sdsUltraTextEditor).ValueChanged, AddressOf editControl_ValueChanged
                End If
            Next

            ' Auswahllisten
            Lieferant.DataSource = Stg.getViewLieferanten
            ' ValueMember is what gets written to the article row and DisplayMember is what the
            ' user sees. Mengeneinheit uses ME for both, so the unit text itself is stored.
            Lieferant.ValueMember = "KLID"
            Lieferant.DisplayMember = "Bezeichnung"
            Mengeneinheit.DataSource = ArtikelData.viewMengeneinheit
            Mengeneinheit.ValueMember = "ME"
            Mengeneinheit.DisplayMember = "ME"
            RW.DataSource = ArtikelData.viewRichtwerte(False)
            RW.ValueMember = "ID"
            RW.DisplayMember = "Preiseinheit"
            comboP.DataSource = ArtikelData.viewProduktgruppenAll(False)
            comboP.ValueMember = "ProID"
            comboP.DisplayMember = "Produkt"
            ' comboA gets a new DataView of its own, so its sort and filter don't depend on the
            ' view bound to RW. comboA is the VKRW column editor in the article grid.
            comboA.DataSource = New DataView(ArtikelData.TableRichtwerte)
            comboA.ValueMember = "ID"
            comboA.DisplayMember = "Preiseinheit"

            ' Listen; neue Produktgruppen sind sichtbar (keyS>=0)
            With ArtikelData.TableProduktGruppe
                ' Rows added in the group grid start with keyS 0 and an article count of 0. The
                ' Contains checks let the form work with tables that lack these columns.
                If .Columns.Contains("keyS") Then .Columns("keyS").DefaultValue = 0
                If .Columns.Contains("countA") Then .Columns("countA").DefaultValue = 0
            End With
            ' The article list is first loaded with ProID 0, the same value activeProID returns
            ' when no group is selected. GridPGP_AfterRowActivate returns during load, so binding
            ' the group grid does not replace this list.
            GridPGP.DataSource = ArtikelData.viewProduktgruppen(True)
            GridArtikel.DataSource = ArtikelData.viewArtikel(0, True, True)

            ' With the dirty flag reset, setArtikelButtons disables OK and Undo for the fresh
            ' form.
            showArtikelCount()
            hasArtikelChanged.Checked = False
            setArtikelButtons()

            isLoading = False
            ' The explicit AfterRowActivate call makes sure readArtikel runs for the first row.
            ' That row was activated during binding while the handler was still blocked by
            ' isLoading. With no rows, a blank new article is prepared instead.
            If GridArtikel.Rows.Count > 0 Then
                GridArtikel.ActiveRow = GridArtikel.Rows(0)
                GridArtikel_AfterRowActivate(GridArtikel, EventArgs.Empty) ' die erste Zeile ist schon beim Binden aktiv geworden
            Else
                newArtikel()
            End If
        Catch ex As Exception
            isLoading = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelverwaltung")
        End Try
    End Sub

    ''' <summary>
    ''' The form asks only when the dirty flag is set, and unlike confirmArtikelChanges this prompt
    ''' offers Cancel. Cancel keeps the form open. Yes saves, and a failed save (for example an
    ''' empty Bezeichnung) also keeps it open. No closes the form and drops the edits.
    ''' </summary>
    Private Sub frmArtikel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If hasArtikelChanged.Checked Then
                Dim r As DialogResult = Stg.sdsMessage("Der Artikel wurde geändert. Sollen die Änderungen gespeichert werden?", MsgBoxStyle.YesNoCancel, "Artikel")
                If r = DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf r = DialogResult.Yes Then
                    If Not speichernArtikel() Then e.Cancel = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Artikel lesen und speichern"

    ''' <summary>Spaltenwert der Artikelzeile für das Feld c</summary>
    Private Sub setEditValue(ByVal c As Object, ByVal val As Object)
        ' Order matters here. Mengeneinheit is an UltraCombo (the shared combo layout handler
        ' casts it as one), but it is tested by identity before the general UltraCombo branch
        ' because its unit goes through Text, not Value. A check box is checked for any non-zero
        ' number, so 1, -1 and 2 all check it, while DBNull or text leaves it unchecked. Numeric
        ' editors and option sets fall back to 0. Any editor not matched above must be an
        ' UltraTextEditor, or the final cast fails.
        If TypeOf c Is Infragistics.Win.UltraWinEditors.UltraCheckEditor Then
            CType(c, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = IsNumeric(val) AndAlso CDbl(val) <> 0
        ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
            CType(c, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = If(IsNumeric(val), CDbl(val), 0)
        ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraOptionSet Then
            CType(c, Infragistics.Win.UltraWinEditors.UltraOptionSet).Value = If(IsNumeric(val), CShort(val), CShort(0))
        ElseIf c Is Mengeneinheit Then
            Mengeneinheit.Text = If(IsDBNull(val) OrElse val Is Nothing, "", val.ToString)
        ElseIf TypeOf c Is UltraCombo Then
            CType(c, UltraCombo).Value = If(val Is Nothing, DBNull.Value, val)
        ElseIf TypeOf c Is sdsUltraTextEditor Then
            CType(c, sdsUltraTextEditor).Text = If(IsDBNull(val) OrElse val Is Nothing, "", val.ToString)
        Else
            CType(c, Infragistics.Win.UltraWinEditors.UltraTextEditor).Value = If(IsDBNull(val) OrElse val Is Nothing, "", val.ToString)
        End If
    End Sub

    ''' <summary>Wert des Feldes c für die Artikelzeile</summary>
    Private Function getEditValue(ByVal c As Object) As Object
        ' This is the inverse of setEditValue. A check box gives 1 or 0, a numeric editor a Double
        ' (0 when empty), and an option set a Short. Mengeneinheit returns its Text, so a unit
        ' typed outside the list is still saved. Other combos return their Value only when it is
        ' numeric; Nothing or free text is stored as DBNull. Text editors return Text, so a
        ' cleared field saves an empty string, not DBNull.
        If TypeOf c Is Infragistics.Win.UltraWinEditors.UltraCheckEditor Then
            Return If(CType(c, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked, 1, 0)
        ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
            Dim v As Object = CType(c, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value
            Return If(IsNumeric(v), CDbl(v), 0)
        ElseIf TypeOf c Is Infragistics.Win.UltraWinEditors.UltraOptionSet Then
            Dim v As Object = CType(c, Infragistics.Win.UltraWinEditors.UltraOptionSet).Value
            Return If(IsNumeric(v), CShort(v), CShort(0))
        ElseIf c Is Mengeneinheit Then
            Return Mengeneinheit.Text
        ElseIf TypeOf c Is UltraCombo Then
            Dim v As Object = CType(c, UltraCombo).Value
            If v Is Nothing OrElse Not IsNumeric(v) Then Return DBNull.Value
            Return v
        ElseIf TypeOf c Is sdsUltraTextEditor Then
            Return CType(c, sdsUltraTextEditor).Text
        Else
            Return CType(c, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text
        End If
    End Function

    ''' <summary>Zeigt die Artikelzeile rw im Bearbeitungsbereich</summary>
    Private Sub readArtikel(ByVal rw As DataRow)
        ' isReadingArtikel is raised before any editor is filled, so the loaded values, the price
        ' recalculation and the pricing-tab switch do not set the dirty flag. The Finally block
        ' clears it and resets the dirty flag even when reading fails. Columns missing from the
        ' table are skipped and keep their editor's previous value. keyP goes through Val, so
        ' DBNull becomes "" and then 0, which selects the tab tagged 0.
        Try
            isReadingArtikel = True
            isNewArtikel = False
            rwArtikel = rw
            For Each key As String In New String() {"Bezeichnung", "ME", "EK", "VK", "MWST", "BestellNr", "Lieferant", "EAN", "DIN", "Bemerkung", "gelistet", "keyZ", "VKRW", "keyA", "keyS"}
                If rw.Table.Columns.Contains(key) Then setEditValue(editControls(key), rw(key))
            Next
            ' The editors are filled first, then both price pairs are recalculated. setVKProz
            ' reads EK and VK, so it must run after these.
            clsNetto.calcBetrag()
            clsBrutto.calcBetrag()
            setVKProz()
            setPricingTab(CInt(Val(rw("keyP").ToString)))
            LabelAID.Text = rw("AID").ToString

            ' Bild des Artikels
            Dim bt As Byte() = Nothing
            ' Only numeric AIDs are looked up, and when no bytes come back the picture is cleared.
            ' The MemoryStream is left open because an image made by Image.FromStream needs its
            ' stream for as long as the image is used.
            If IsNumeric(rw("AID")) Then bt = ArtikelData.getArtikelImage(CLng(rw("AID")))
            If bt Is Nothing Then
                UltraPictureBox1.Image = Nothing
            Else
                UltraPictureBox1.Image = Image.FromStream(New IO.MemoryStream(bt))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikel lesen")
        Finally
            isReadingArtikel = False
            hasArtikelChanged.Checked = False
        End Try
    End Sub

    ''' <summary>Leert den Bearbeitungsbereich für einen neuen Artikel</summary>
    Private Sub newArtikel()
        ' With rwArtikel Nothing and isNewArtikel True, the next speichernArtikel creates a new
        ' row instead of overwriting the previously shown one.
        Try
            isReadingArtikel = True
            isNewArtikel = True
            rwArtikel = Nothing
            For Each c As Object In editControls
                setEditValue(c, DBNull.Value)
            Next
            ' The defaults come after the clearing loop, which would otherwise reset them: VAT
            ' rate and unit from the global settings, listed checked, and the pricing tab tagged
            ' 0.
            MWST.Value = CFG.Globale.MWST
            Mengeneinheit.Text = CFG.Globale.textMengeneinheit
            checkList.Checked = True
            setPricingTab(0)
            clsNetto.calcBetrag()
            clsBrutto.calcBetrag()
            setVKProz()
            LabelAID.Text = "Neu"
            UltraPictureBox1.Image = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Neuer Artikel")
        Finally
            isReadingArtikel = False
            hasArtikelChanged.Checked = False
            Bezeichnung.Focus()
        End Try
    End Sub

    ''' <summary>Schreibt den Bearbeitungsbereich in die Artikelzeile und speichert die Artikel</summary>
    Private Function speichernArtikel() As Boolean
        ' A blank or whitespace-only Bezeichnung stops the save with False. Callers such as
        ' FormClosing, confirmArtikelChanges and cmdArtikelPlus then stop too.
        Try
            If Trim(Bezeichnung.Text) = "" Then
                Stg.sdsMessage("Bitte geben Sie eine Bezeichnung ein.", MsgBoxStyle.Exclamation, "Artikel speichern")
                Bezeichnung.Focus()
                Return False
            End If
            ' A fresh row is fetched for a new article, and also when the last row was detached or
            ' deleted, so values are never written into a row that left the table. WgpID comes
            ' from the form's price list and ProID from the active group, which is 0 when no group
            ' is selected.
            If isNewArtikel OrElse rwArtikel Is Nothing OrElse rwArtikel.RowState = DataRowState.Detached OrElse rwArtikel.RowState = DataRowState.Deleted Then
                rwArtikel = ArtikelData.getArtikelRow()
                If rwArtikel.Table.Columns.Contains("WgpID") Then rwArtikel("WgpID") = WgpID
                If rwArtikel.Table.Columns.Contains("ProID") Then rwArtikel("ProID") = activeProID()
            End If
            ' BeginEdit and EndEdit group the column writes, so the row's change is committed as
            ' one edit rather than one per column.
            rwArtikel.BeginEdit()
            For Each key As String In New String() {"Bezeichnung", "ME", "EK", "VK", "MWST", "BestellNr", "Lieferant", "EAN", "DIN", "Bemerkung", "gelistet", "keyZ", "VKRW", "keyA", "keyS"}
                If rwArtikel.Table.Columns.Contains(key) Then rwArtikel(key) = getEditValue(editControls(key))
            Next
            ' keyP is taken from the selected pricing tab's Tag, converted to Short and stored as
            ' text, so every pricing tab needs a numeric Tag. Datum is stamped with today's date
            ' on every save.
            If UltraTabPricing.SelectedTab IsNot Nothing Then rwArtikel("keyP") = CShort(UltraTabPricing.SelectedTab.Tag).ToString
            If rwArtikel.Table.Columns.Contains("Datum") Then rwArtikel("Datum") = Today
            rwArtikel.EndEdit()

            ' When the save fails, False is returned with the dirty flag still set, so the edits
            ' stay for another try. On success the AID label shows the row's AID, the group count
            ' and status bar are refreshed, and the grid moves to the saved row without reading it
            ' again.
            If Not ArtikelData.speichernArtikel() Then Return False
            isNewArtikel = False
            LabelAID.Text = rwArtikel("AID").ToString
            hasArtikelChanged.Checked = False
            hasDataChanged = True
            If activeProID() > 0 Then ArtikelData.refreshAnzahlPgpArtikel(activeProID)
            showArtikelCount()
            selectArtikelRow(rwArtikel)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikel speichern")
            Return False
        End Try
    End Function

    ''' <summary>Aktiviert die Gridzeile der Artikelzeile rw, ohne den Bearbeitungsbereich neu zu lesen</summary>
    Private Sub selectArtikelRow(ByVal rw As DataRow)
        ' Rows are matched by reference to the DataRow behind each DataRowView. If no grid row
        ' holds rw, for example because the list shows another group, nothing changes.
        Try
            For Each gr As UltraGridRow In GridArtikel.Rows
                If gr.ListObject IsNot Nothing AndAlso TypeOf gr.ListObject Is DataRowView AndAlso CType(gr.ListObject, DataRowView).Row Is rw Then
                    ' Raised just before the row is activated, so GridArtikel_AfterRowActivate
                    ' returns without asking to save and without re-reading the editors. The
                    ' Finally block lowers it again.
                    isReadingArtikel = True
                    GridArtikel.ActiveRow = gr
                    Exit For
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            isReadingArtikel = False
        End Try
    End Sub

    ''' <summary>Die ProID der aktiven Produktgruppe, 0 ohne Auswahl</summary>
    Private Function activeProID() As Long
        ' A missing active row and a non-numeric ProID such as DBNull both give 0. Callers treat 0
        ' as "no group" and skip the count refresh.
        If GridPGP.ActiveRow Is Nothing Then Return 0
        If Not IsNumeric(GridPGP.ActiveRow.Cells("ProID").Value) Then Return 0
        Return CLng(GridPGP.ActiveRow.Cells("ProID").Value)
    End Function

    ''' <summary>Fragt bei geändertem Artikel nach dem Speichern; False heißt abbrechen</summary>
    Private Function confirmArtikelChanges() As Boolean
        ' There is no Cancel here. Yes returns the save result, so a failed save blocks the
        ' navigation that called this. No clears the flag and allows it, and the unsaved values
        ' are lost when the next row or a blank article is read into the edit area.
        If Not hasArtikelChanged.Checked Then Return True
        Dim r As DialogResult = Stg.sdsMessage("Der Artikel wurde geändert. Sollen die Änderungen gespeichert werden?", MsgBoxStyle.YesNo, "Artikel")
        If r = DialogResult.Yes Then Return speichernArtikel()
        hasArtikelChanged.Checked = False
        Return True
    End Function

    ''' <summary>
    ''' OK and Undo are only enabled while there is something to save or undo.
    ''' </summary>
    Private Sub setArtikelButtons()
        cmdArtikelOK.Enabled = hasArtikelChanged.Checked
        cmdArtikelUndo.Enabled = hasArtikelChanged.Checked
    End Sub

    Private Sub showArtikelCount()
        Try
            UltraStatusBar1.Text = SGrid.countGridFilteredRows(GridArtikel, GridArtikel.Rows.Count)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub editControl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Code-driven changes during load or readArtikel/newArtikel do not count as edits.
        If isLoading Or isReadingArtikel Then Exit Sub
        hasArtikelChanged.Checked = True
    End Sub

    ''' <summary>Aufschlag des Verkaufs auf den Einkauf in Prozent</summary>
    Private Sub setVKProz()
        ' The markup is (VK − EK) / EK × 100, rounded to two places. For example, EK 80 and VK 100
        ' give 25. EK 0 shows 0 instead of dividing by zero.
        Dim dEK As Double = If(IsNumeric(EK.Value), CDbl(EK.Value), 0)
        Dim vkn As Double = If(IsNumeric(VK.Value), CDbl(VK.Value), 0)
        Dim wasReading As Boolean = isReadingArtikel
        isReadingArtikel = True
        ' The previous isReadingArtikel state is saved and restored rather than cleared, so a call
        ' from inside readArtikel keeps the flag raised. Writing VKProz here therefore never sets
        ' the dirty flag and never recalculates VK through VKProz_ValueChanged.
        If dEK <> 0 Then
            VKProz.Value = Math.Round((vkn - dEK) / dEK * 100, 2)
        Else
            VKProz.Value = 0
        End If
        isReadingArtikel = wasReading
    End Sub

    ''' <summary>Wählt den Preisberechnungs-Reiter nach keyP (0 Stückpreis, 2 Staffel, 3 Richtwert)</summary>
    Private Sub setPricingTab(ByVal keyP As Integer)
        ' The loop compares each tab's Tag with keyP, so every tab needs a numeric Tag. If no tab
        ' matches, the tab already selected stays selected. The "default" tab is only used when
        ' none is selected at all.
        For Each t As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabPricing.Tabs
            If CInt(t.Tag) = keyP Then
                UltraTabPricing.SelectedTab = t
                Exit For
            End If
        Next
        If UltraTabPricing.SelectedTab Is Nothing Then UltraTabPricing.SelectedTab = UltraTabPricing.Tabs("default")
        setPricingPanels()
    End Sub

    ''' <summary>
    ''' Panels are chosen by the tab Key, not the Tag. "staffel" shows the price-scale panel, "rw"
    ''' the reference-value panel, and any other key hides both. This also runs from
    ''' SelectedTabChanged, so the panels follow user clicks.
    ''' </summary>
    Private Sub setPricingPanels()
        Dim t As Infragistics.Win.UltraWinTabControl.UltraTab = UltraTabPricing.SelectedTab
        If t Is Nothing Then Exit Sub
        panStaffel.Visible = (t.Key = "staffel")
        panRW.Visible = (t.Key = "rw")
        dropDownPricing.Text = t.Text
    End Sub

#End Region

#Region "Bilder"

    Private Sub importBild()
        Try
            ' The image is stored under the article's AID, so an unsaved article has nowhere to
            ' keep it. The picture box is updated only when setArtikelImage reports success. A
            ' file that is not an image makes Image.FromStream throw, and the Catch reports it.
            If rwArtikel Is Nothing OrElse isNewArtikel Then
                Stg.sdsMessage("Bitte speichern Sie zuerst den Artikel.", MsgBoxStyle.Exclamation, "Bild importieren")
                Exit Sub
            End If
            Dim dlg As New OpenFileDialog
            dlg.Filter = "Bilder|*.jpg;*.jpeg;*.png;*.bmp;*.gif|Alle Dateien|*.*"
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Dim bt As Byte() = IO.File.ReadAllBytes(dlg.FileName)
                If ArtikelData.setArtikelImage(CLng(rwArtikel("AID")), bt) Then
                    UltraPictureBox1.Image = Image.FromStream(New IO.MemoryStream(bt))
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bild importieren")
        End Try
    End Sub

    ''' <summary>
    ''' For a new or unsaved article this returns without a message, since no image can be stored
    ''' for it yet.
    ''' </summary>
    Private Sub deleteBild()
        Try
            If rwArtikel Is Nothing OrElse isNewArtikel Then Exit Sub
            If Stg.sdsMessage("Soll das Bild des Artikels gelöscht werden?", MsgBoxStyle.OkCancel, "Bild löschen") = DialogResult.OK Then
                ArtikelData.deleteArtikelImage(CLng(rwArtikel("AID")))
                UltraPictureBox1.Image = Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bild löschen")
        End Try
    End Sub

#End Region

#Region "Toolbar"

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Dispatch is by tool Key. Keys matching no Case do nothing.
            Select Case e.Tool.Key
                Case "Artikel", "ZuAb", "RW"
                    showPage(e.Tool.Key)
                Case "newArtikel"
                    If confirmArtikelChanges() Then newArtikel()
                Case "copyArtikel"
                    copyArtikel()
                Case "delArtikel"
                    ' DeleteRows acts on selected rows, so the active row is selected first when
                    ' nothing else is. The deletion then runs through
                    ' GridArtikel_BeforeRowsDeleted and GridArtikel_AfterRowsDeleted.
                    If GridArtikel.Selected.Rows.Count = 0 AndAlso GridArtikel.ActiveRow IsNot Nothing Then GridArtikel.ActiveRow.Selected = True
                    GridArtikel.PerformAction(UltraGridAction.DeleteRows)
                Case "addPIC"
                    importBild()
                Case "deletePIC"
                    deleteBild()
                Case "first", "last"
                    SGrid.activateFistLast(activeGrid(), e.Tool.Key = "first")
                Case "printList"
                    ' The last argument is True only when more than one row of the active grid is
                    ' selected.
                    druckBildschirmListe(activeGrid(), Me.Text, "", activeGrid.Selected.Rows.Count > 1)
                Case "exportXLS"
                    SGrid.exportExcel(activeGrid(), UltraTabControl1.SelectedTab.Text)
                Case "autow"
                    With GridArtikel.DisplayLayout
                        If .AutoFitStyle = AutoFitStyle.ResizeAllColumns Then
                            .AutoFitStyle = AutoFitStyle.None
                        Else
                            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                        End If
                    End With
                Case "setMWST"
                    assistentMWST()
                Case "calcPreis"
                    assistentPreis()
                Case "addPG"
                    With GridPGP.DisplayLayout.Override
                        ' The state button's checked state decides whether the group grid shows an
                        ' add row at the bottom.
                        If CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                            .AllowAddNew = AllowAddNew.TemplateOnBottom
                        Else
                            .AllowAddNew = AllowAddNew.No
                        End If
                    End With
                Case "editPG"
                    If GridPGP.ActiveRow IsNot Nothing Then
                        GridPGP.ActiveRow.Cells("Produkt").Activate()
                        GridPGP.PerformAction(UltraGridAction.EnterEditMode)
                    End If
                Case "delPG"
                    showDeletePG()
                Case "closePop"
                    UltraPopupControlContainer3.Close()
                Case "del"
                    ' On the ZuAb page the deletion is saved here at once. On the RW page the save
                    ' happens in GridRW_AfterRowsDeleted.
                    If UltraTabControl1.SelectedTab.Key = "ZuAb" Then
                        GridZuAb.PerformAction(UltraGridAction.DeleteRows)
                        ArtikelData.speichernZuAbschlag()
                    ElseIf UltraTabControl1.SelectedTab.Key = "RW" Then
                        GridRW.PerformAction(UltraGridAction.DeleteRows)
                    End If
                Case "listRWArtikel"
                    showRWArtikel()
                Case "FilterRowZA", "AddRowZA"
                    ' These handlers are created in the grids' InitializeLayout, which runs once
                    ' showPage binds a data source. Before that visit the toggles do nothing.
                    If addRowHndlZA IsNot Nothing Then addRowHndlZA.toggleAddRow(e.Tool.Key = "FilterRowZA")
                Case "FilterRowRW", "AddRowRW"
                    If addRowHndlRW IsNot Nothing Then addRowHndlRW.toggleAddRow(e.Tool.Key = "FilterRowRW")
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Wechselt zwischen Artikeln, Zu-/Abschlägen und Richtwerten samt ihrer Symbolleiste</summary>
    Private Sub showPage(ByVal key As String)
        ' Leaving the article page first settles unsaved article edits. If that save fails, the
        ' Artikel state button is re-checked and the page does not change. Switching to "Artikel"
        ' never asks.
        If key <> "Artikel" AndAlso Not confirmArtikelChanges() Then
            CType(UltraToolbarsManager1.Tools("Artikel"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
            Exit Sub
        End If
        ' The ZuAb and RW grids are bound on their first visit only, and the same views are kept
        ' afterwards.
        If key = "ZuAb" AndAlso GridZuAb.DataSource Is Nothing Then GridZuAb.DataSource = ArtikelData.viewZuAbschlag(True)
        If key = "RW" AndAlso GridRW.DataSource Is Nothing Then GridRW.DataSource = ArtikelData.viewRichtwerte(True)
        UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(key)
        With UltraToolbarsManager1
            ' Exactly one of the three toolbars is visible. Tab keys, toolbar keys and tool keys
            ' must all be "Artikel", "ZuAb" or "RW" for this mapping to work.
            .Toolbars("Artikel").Visible = (key = "Artikel")
            .Toolbars("ZuAb").Visible = (key = "ZuAb")
            .Toolbars("RW").Visible = (key = "RW")
        End With
    End Sub

    Private Function activeGrid() As UltraGrid
        ' Any tab key other than ZuAb or RW maps to the article grid. first/last, print and export
        ' all work on the grid returned here.
        Select Case UltraTabControl1.SelectedTab.Key
            Case "ZuAb"
                Return GridZuAb
            Case "RW"
                Return GridRW
            Case Else
                Return GridArtikel
        End Select
    End Function

    Private Sub copyArtikel()
        Try
            ' Pending edits are settled first, so the copy is made from saved data. A failed save
            ' cancels the copy.
            If GridArtikel.ActiveRow Is Nothing OrElse Not confirmArtikelChanges() Then Exit Sub
            Dim src As DataRow = CType(GridArtikel.ActiveRow.ListObject, DataRowView).Row
            Dim rw As DataRow = ArtikelData.TableArtikel.NewRow
            ' Every column is copied except AID, which must come fresh for the new row, and
            ' computed Expression columns, which cannot be assigned. The copy keeps the source's
            ' ProID and price values.
            For Each col As DataColumn In src.Table.Columns
                If col.ColumnName <> "AID" AndAlso col.Expression = "" Then rw(col.ColumnName) = src(col.ColumnName)
            Next
            ' For example, "Schraube M6" becomes "Schraube M6 (Kopie)".
            rw("Bezeichnung") = src("Bezeichnung").ToString & " (Kopie)"
            ArtikelData.TableArtikel.Rows.Add(rw)
            ' The copy is selected and shown only after a successful save. selectArtikelRow
            ' suppresses reading, so readArtikel is called explicitly.
            If ArtikelData.speichernArtikel() Then
                If activeProID() > 0 Then ArtikelData.refreshAnzahlPgpArtikel(activeProID)
                showArtikelCount()
                selectArtikelRow(rw)
                readArtikel(rw)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikel kopieren")
        End Try
    End Sub

    ''' <summary>Setzt den MWST-Satz aller angezeigten Artikel</summary>
    Private Sub assistentMWST()
        Try
            ' The dialog is prefilled with the global VAT rate.
            Dim dlg As New dlgInput(dlgInput.typInput.numDouble, CFG.Globale.MWST, "MWST-Satz für alle angezeigten Artikel")
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Dim satz As Double = CDbl(dlg.Betrag.Value)
                ' GetFilteredInNonGroupByRows yields only data rows that pass the current filter.
                ' Filtered-out articles and articles of other groups keep their rate.
                For Each gr As UltraGridRow In GridArtikel.Rows.GetFilteredInNonGroupByRows
                    CType(gr.ListObject, DataRowView).Row("MWST") = satz
                Next
                ArtikelData.speichernArtikel()
                ' Re-reading shows the new value in the edit area, but it also discards unsaved
                ' edits there and clears the dirty flag.
                If rwArtikel IsNot Nothing AndAlso Not isNewArtikel Then readArtikel(rwArtikel)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "MWST-Assistent")
        End Try
    End Sub

    ''' <summary>Ändert den Verkaufspreis aller angezeigten Artikel um einen Prozentsatz</summary>
    Private Sub assistentPreis()
        Try
            ' The prefill of 0 leaves prices unchanged if confirmed as is. Negative percentages
            ' lower the prices.
            Dim dlg As New dlgInput(dlgInput.typInput.numDouble, 0, "Verkaufspreise ändern um (%)")
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Dim proz As Double = CDbl(dlg.Betrag.Value)
                For Each gr As UltraGridRow In GridArtikel.Rows.GetFilteredInNonGroupByRows
                    Dim rw As DataRow = CType(gr.ListObject, DataRowView).Row
                    ' The new VK is VK × (100 + p) / 100, rounded to cents. For example, VK 19.99
                    ' at 10 % gives 21.989, which becomes 21.99, and at −10 % gives 17.991, which
                    ' becomes 17.99. Only VK is written here.
                    rw("VK") = Math.Round(Fkts.get_DataRow_Double(rw, "VK") * (100 + proz) / 100, 2, MidpointRounding.AwayFromZero)
                Next
                ArtikelData.speichernArtikel()
                If rwArtikel IsNot Nothing AndAlso Not isNewArtikel Then readArtikel(rwArtikel)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preis-Assistent")
        End Try
    End Sub

#End Region

#Region "Produktgruppen"

    Private Sub showDeletePG()
        Try
            ' Offers a target for the articles of the group being deleted.
            If GridPGP.ActiveRow Is Nothing Then Exit Sub
            Dim id As Long = activeProID()
            Dim dv As DataView = ArtikelData.viewProduktgruppen(False)
            ' The target list shows visible groups (keyS ≥ 0) other than the one being deleted, so
            ' articles cannot be moved to their own group.
            dv.RowFilter = "keyS>=0 and ProID<>" & id.ToString
            comboPG.DataSource = dv
            comboPG.ValueMember = "ProID"
            comboPG.DisplayMember = "Produkt"
            ' comboPG is added to the group box only once, so reopening the popup does not add it
            ' again.
            If Not GroupDelPG.Controls.Contains(comboPG) Then
                GroupDelPG.Controls.Add(comboPG)
                comboPG.Dock = DockStyle.Bottom
            End If
            ' Each time the popup opens, the option is reset to 0, the mode that moves the
            ' articles to another group.
            optDelPG.Value = CShort(0)
            UltraPopupControlContainer3.Show(GridPGP)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppe löschen")
        End Try
    End Sub

    Private Sub cmdDelPG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelPG.Click
        Try
            Dim id As Long = activeProID()
            If id = 0 Then Exit Sub
            ArtikelData.refreshAnzahlPgpArtikel(id)
            ' Option 0 needs a numeric target ProID. The articles are moved there and that group's
            ' count is refreshed. Any other option asks again and then deletes the group together
            ' with its articles.
            If CInt(optDelPG.Value) = 0 Then
                If Not IsNumeric(comboPG.Value) Then
                    Stg.sdsMessage("Bitte wählen Sie die Produktgruppe, der die Artikel zugeordnet werden.", MsgBoxStyle.Exclamation, "Produktgruppe löschen")
                    Exit Sub
                End If
                ArtikelData.deleteProduktGruppe(id, CLng(comboPG.Value))
                ArtikelData.refreshAnzahlPgpArtikel(CLng(comboPG.Value))
            Else
                If Stg.sdsMessage("Die Produktgruppe und ihre Artikel werden endgültig gelöscht. Fortfahren?", MsgBoxStyle.OkCancel, "Produktgruppe löschen") <> DialogResult.OK Then Exit Sub
                ArtikelData.deleteProduktGruppe(id)
            End If
            UltraPopupControlContainer3.Close()
            ' The article list is reloaded for whichever group row is active after the deletion.
            GridArtikel.DataSource = ArtikelData.viewArtikel(activeProID, True, True)
            showArtikelCount()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppe löschen")
        End Try
    End Sub

    Private Sub exitPanPG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitPanPG.Click, closePanPG.Click
        UltraPopupControlContainer3.Close()
    End Sub

    Private Sub GridPGP_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridPGP.InitializeLayout
        Try
            ' Only Produkt (first column) and the read-only article count countA are shown. All
            ' other columns are hidden.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case c.Key
                    Case "Produkt"
                        c.Header.Caption = "Produktgruppe"
                        c.Header.VisiblePosition = 0
                    Case "countA"
                        c.Header.Caption = "Artikel"
                        c.CellActivation = Activation.NoEdit
                        c.MaxWidth = 60
                    Case Else
                        c.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Zeigt die Artikel der gewählten Produktgruppe</summary>
    Private Sub GridPGP_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPGP.AfterRowActivate
        Try
            ' During load the group grid's activation would replace the initial list, so it is
            ' ignored. If saving the current article fails, the method exits and the list is not
            ' replaced.
            If isLoading Then Exit Sub
            If Not confirmArtikelChanges() Then Exit Sub
            GridArtikel.DataSource = ArtikelData.viewArtikel(activeProID, True, True)
            showArtikelCount()
            If GridArtikel.Rows.Count > 0 Then
                GridArtikel.ActiveRow = GridArtikel.Rows(0)
            Else
                newArtikel()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Produktgruppen werden über das Löschfenster gelöscht (Artikel ersetzen oder mitlöschen)</summary>
    Private Sub GridPGP_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles GridPGP.BeforeRowsDeleted
        ' Deleting a group row in the grid, for example with the Del key, is always cancelled and
        ' opens the delete popup instead. Its articles are then moved or deleted explicitly.
        e.Cancel = True
        showDeletePG()
    End Sub

    Private Sub GridPGP_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles GridPGP.DoubleClickRow
        Try
            ' Double-click edits the group name. The add row is excluded.
            If e.Row Is Nothing OrElse e.Row.IsAddRow Then Exit Sub
            e.Row.Cells("Produkt").Activate()
            GridPGP.PerformAction(UltraGridAction.EnterEditMode)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridPGP_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GridPGP.AfterRowUpdate
        Try
            ' Each committed row edit in the group grid is saved at once.
            ArtikelData.speichernProduktgruppen()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraLabel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraLabel1.Click
        Try
            UltraToolbarsManager1.ShowPopup("popPG", UltraLabel1)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Artikelliste"

    Private Sub GridArtikel_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridArtikel.InitializeLayout
        Try
            ' The article grid is read-only (AllowUpdate False), so articles are only changed
            ' through the edit area and the assistants.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.None, True)
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.AllowUpdate = DefaultableBoolean.False
            Dim settings As DataTable = ArtikelData.TableASettings
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Caption, hidden state, tooltip and check-box style come from columnParameter,
                ' but only for columns that have a settings row with a matching colname. Other
                ' columns keep the standard layout.
                Dim rws() As DataRow = settings.Select("colname='" & c.Key & "'")
                If rws.Length > 0 Then
                    Dim p As clsDataArtikelliste.colParameterArtikel = ArtikelData.columnParameter(c.Key)
                    c.Header.Caption = p.Caption
                    c.Hidden = p.Hide
                    c.Header.ToolTipText = p.Info
                    If p.isBool Then c.Style = ColumnStyle.CheckBox
                End If
                Select Case c.Key
                    Case "EK", "VK", "EKB", "VKB"
                        SGrid.standardCellFormat(c)
                    ' The ProID and VKRW columns show the group name and price unit through combo
                    ' editors instead of raw IDs.
                    Case "ProID"
                        c.EditorComponent = comboP
                    Case "VKRW"
                        c.EditorComponent = comboA
                End Select
            Next
            If e.Layout.Bands(0).Columns.Exists("Bezeichnung") Then e.Layout.Bands(0).Columns("Bezeichnung").Width = 300
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikel_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridArtikel.AfterRowActivate
        Try
            ' This returns during load and during selectArtikelRow, which sets isReadingArtikel.
            ' Rows not bound to a DataRowView are ignored.
            If isLoading Or isReadingArtikel Then Exit Sub
            Dim gr As UltraGridRow = GridArtikel.ActiveRow
            If gr Is Nothing OrElse gr.ListObject Is Nothing OrElse Not TypeOf gr.ListObject Is DataRowView Then Exit Sub
            Dim rw As DataRow = CType(gr.ListObject, DataRowView).Row
            ' Re-activating the row already in the edit area does nothing, so pending edits are
            ' not questioned.
            If rw Is rwArtikel AndAlso Not isNewArtikel Then Exit Sub
            ' If saving fails, the edit area keeps the previous article.
            If Not confirmArtikelChanges() Then Exit Sub
            readArtikel(rw)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikel_AfterRowFilterChanged(ByVal sender As Object, ByVal e As AfterRowFilterChangedEventArgs) Handles GridArtikel.AfterRowFilterChanged
        showArtikelCount()
    End Sub

    Private Sub GridArtikel_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GridArtikel.AfterRowUpdate
        Try
            ArtikelData.speichernArtikel()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikel_BeforeRowsDeleted(ByVal sender As Object, ByVal e As BeforeRowsDeletedEventArgs) Handles GridArtikel.BeforeRowsDeleted
        Try
            ' The Cancel value is whatever SGrid.dialog_Delete returns. Only when deletion goes
            ' ahead are the image and the price scales of each row with a numeric AID removed,
            ' before the rows themselves go.
            e.Cancel = SGrid.dialog_Delete(e)
            If Not e.Cancel Then
                ' Dependent data is removed here, and the deleted rows are saved in
                ' GridArtikel_AfterRowsDeleted.
                For Each gr As UltraGridRow In e.Rows
                    If IsNumeric(gr.Cells("AID").Value) Then
                        ArtikelData.deleteArtikelImage(CLng(gr.Cells("AID").Value))
                        ArtikelData.deletePreisStaffel(CLng(gr.Cells("AID").Value))
                    End If
                Next
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikel_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridArtikel.AfterRowsDeleted
        Try
            ' The deletion is saved, then the group's count and the status bar are updated.
            ArtikelData.speichernArtikel()
            If activeProID() > 0 Then ArtikelData.refreshAnzahlPgpArtikel(activeProID)
            showArtikelCount()
            ' The edited article may be among the deleted rows, so the dirty flag is dropped
            ' before the row the grid now has active is read. With no active row, a blank article
            ' is prepared.
            hasArtikelChanged.Checked = False
            If GridArtikel.ActiveRow IsNot Nothing Then
                readArtikel(CType(GridArtikel.ActiveRow.ListObject, DataRowView).Row)
            Else
                newArtikel()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikel_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles GridArtikel.DoubleClickRow
        Try
            Bezeichnung.Focus()
            Bezeichnung.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub comboA_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles comboA.InitializeLayout, comboP.InitializeLayout, Mengeneinheit.InitializeLayout, RW.InitializeLayout
        Try
            ' One handler serves comboA, comboP, Mengeneinheit and RW. The sender is cast to
            ' UltraCombo, so all four must be UltraCombos.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                Dim combo As UltraCombo = CType(sender, UltraCombo)
                For Each c As UltraGridColumn In .Columns
                    ' Only the DisplayMember column stays visible, so for example comboP lists
                    ' just Produkt.
                    c.Hidden = (c.Key <> combo.DisplayMember)
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub comboA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboA.ValueChanged
        If isLoading Or isReadingArtikel Then Exit Sub
        ' comboA edits grid cells, not the edit area, so it sets hasDataChanged and not the
        ' article dirty flag.
        hasDataChanged = True
    End Sub

    Private Sub SplitContainer3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer3.DoubleClick
        SplitContainer3.Panel2Collapsed = Not SplitContainer3.Panel2Collapsed
    End Sub

    Private Sub UltraPictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBox1.DoubleClick
        importBild()
    End Sub

#End Region

#Region "Bearbeitungsbereich"

    Private Sub hasArtikelChanged_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hasArtikelChanged.CheckStateChanged
        ' This also runs when code resets the flag, so the buttons follow every change of state.
        setArtikelButtons()
    End Sub

    Private Sub cmdArtikelOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtikelOK.Click
        speichernArtikel()
    End Sub

    ''' <summary>Speichert und beginnt den nächsten, neuen Artikel</summary>
    Private Sub cmdArtikelPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtikelPlus.Click
        ' A save is attempted only when the article is dirty. A failed save leaves the current
        ' article in place instead of clearing it.
        If hasArtikelChanged.Checked Then
            If Not speichernArtikel() Then Exit Sub
        End If
        newArtikel()
    End Sub

    Private Sub cmdArtikel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdArtikelOK.KeyDown, cmdArtikelPlus.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter runs the focused button's action directly, passing the KeyEventArgs on as its
            ' EventArgs.
            If sender Is cmdArtikelPlus Then cmdArtikelPlus_Click(sender, e) Else cmdArtikelOK_Click(sender, e)
        End If
    End Sub

    Private Sub cmdArtikelUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtikelUndo.Click
        ' Edits are only written to rwArtikel on save, so re-reading it restores the last saved
        ' values. A new article returns to its blank defaults.
        If isNewArtikel OrElse rwArtikel Is Nothing Then
            newArtikel()
        Else
            readArtikel(rwArtikel)
        End If
    End Sub

    ''' <summary>Preis-Staffel: die Staffelpreise (ArtikelVKS) des aktiven Artikels im Staffelpreis-Editor</summary>
    Private Sub cmdStaffel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStaffel.Click
        Try
            ' The price-scale editor needs a row. The AID comes from the row, while the name and
            ' VAT rate come from the editors, unsaved values included. The optKeyS value becomes
            ' the scale type. A DBNull AID fails the conversion and is reported by the Catch.
            If rwArtikel Is Nothing Then Exit Sub
            Dim dlg As New dlgArtikelVKS
            dlg.SdsArtikelVKS1.loadPricingData(ArtikelData, Bezeichnung.Text, CLng(rwArtikel("AID")), CDbl(MWST.Value), CType(getEditValue(optKeyS), clsDataPreislisten.typStaffelPreis))
            dlg.ShowDialog(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preis-Staffel")
        End Try
    End Sub

    Private Sub clsPreis_PriceDataChanged() Handles clsNetto.PriceDataChanged, clsBrutto.PriceDataChanged
        ' After either price pair recalculates, the markup is refreshed.
        setVKProz()
    End Sub

    ''' <summary>Enter übernimmt den Preis und rechnet Netto, Brutto und Aufschlag nach</summary>
    Private Sub VK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VK.KeyDown, VKB.KeyDown, VKProz.KeyDown
        Try
            ' Only Enter commits. Other keys pass through untouched.
            If e.KeyCode <> Keys.Enter Then Exit Sub
            e.Handled = True
            ' From VKProz, VK is derived from the percentage. From VK or VKB, the gross pair is
            ' recalculated, with True passed when the key came from VKB, and then the markup
            ' follows.
            If sender Is VKProz Then
                setVKfromProz()
            Else
                clsBrutto.calcBetrag(sender Is VKB)
                setVKProz()
            End If
            ' Focus moves forward in tab order, stopping only at tab stops, including nested
            ' controls, and wrapping at the end.
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub VKProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VKProz.ValueChanged
        If isLoading Or isReadingArtikel Then Exit Sub
        ' Only typing in VKProz recalculates VK. Values written by setVKProz arrive while
        ' isReadingArtikel is True or outside edit mode, so VK and the percentage cannot trigger
        ' each other in a loop.
        If VKProz.IsInEditMode Then
            setVKfromProz()
            hasArtikelChanged.Checked = True
        End If
    End Sub

    Private Sub setVKfromProz()
        Dim dEK As Double = If(IsNumeric(EK.Value), CDbl(EK.Value), 0)
        Dim p As Double = If(IsNumeric(VKProz.Value), CDbl(VKProz.Value), 0)
        ' VK is EK × (100 + p) / 100, rounded to cents. For example, EK 12.34 at 15 % gives
        ' 14.191, which becomes 14.19, and EK 80 at 25 % gives 100.00. The gross pair is
        ' recalculated afterwards.
        VK.Value = Math.Round(dEK * (100 + p) / 100, 2, MidpointRounding.AwayFromZero)
        clsBrutto.calcBetrag()
    End Sub

    Private Sub RW_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RW.ValueChanged
        Try
            ' The label shows the chosen reference value's Netto with grouping and two decimals,
            ' using the current culture. When the selection is cleared, the label keeps its
            ' previous text.
            If RW.SelectedRow IsNot Nothing Then
                UltraLabel15.Text = "Menge * Einheit * Richtwert (" & Format(Fkts.get_DataRow_Double(CType(RW.SelectedRow.ListObject, DataRowView).Row, "Netto"), "#,##0.00") & ")"
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTabPricing_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabPricing.SelectedTabChanged
        ' The panels follow every tab change, but only a user-driven change sets the dirty flag.
        ' The setPricingTab calls in readArtikel and newArtikel are excluded by the guard.
        setPricingPanels()
        If isLoading Or isReadingArtikel Then Exit Sub
        hasArtikelChanged.Checked = True
    End Sub

    Private Sub optKey_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKeyA.ValueChanged, optKeyS.ValueChanged
        ' Sets the dirty flag for both option sets, with the same load and read guard as
        ' editControl_ValueChanged.
        If isLoading Or isReadingArtikel Then Exit Sub
        hasArtikelChanged.Checked = True
    End Sub

    Private Sub Lieferant_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Lieferant.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                If c.Key = "Bezeichnung" Then
                    c.Header.VisiblePosition = 0
                ElseIf c.Key = "LFNr" Then
                    c.Width = 90
                Else
                    c.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>"neu": legt einen Lieferanten im Kontaktfenster an</summary>
    Private Sub Lieferant_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Lieferant.EditorButtonClick
        Try
            ' IstLieferant is set both before and after initialSettings(0), so the template is in
            ' supplier mode whatever initialSettings does to the flag.
            TemplateKontaktLFNR.IstLieferant = True
            TemplateKontaktLFNR.initialSettings(0)
            TemplateKontaktLFNR.IstLieferant = True
            UltraGroupBoxLFNR.Visible = True
            UltraPopupControlContainer1.Show(Lieferant)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Lieferant anlegen")
        End Try
    End Sub

    Private Sub TemplateKontaktLFNR_clickedOK(ByVal e As clsKontakt) Handles TemplateKontaktLFNR.clickedOK
        Try
            UltraPopupControlContainer1.Close()
            ' The supplier list is reloaded so the new contact appears in it, and the contact is
            ' selected when it came back with an ID above 0.
            Lieferant.DataSource = Stg.getViewLieferanten
            If e IsNot Nothing AndAlso e.ID > 0 Then Lieferant.Value = e.ID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub TemplateKontaktLFNR_clickeExit() Handles TemplateKontaktLFNR.clickeExit
        UltraPopupControlContainer1.Close()
    End Sub

#End Region

#Region "Zu- und Abschläge"

    Private Sub GridZuAb_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridZuAb.InitializeLayout
        Try
            ' A new add/filter-row handler is created each time the layout initializes. The
            ' toolbar toggles use the latest one.
            addRowHndlZA = New SGrid.GridAddAndFilterRowHandler(e.Layout, False)
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case c.Key
                    Case "Bezeichnung"
                        c.Header.VisiblePosition = 0
                        c.Width = 300
                    Case "Betrag"
                        SGrid.standardCellFormat(c)
                    ' The empty case keeps Bemerkung visible, because otherwise it would fall into
                    ' Case Else and be hidden.
                    Case "Bemerkung"
                    Case Else
                        c.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridZuAb_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GridZuAb.AfterRowUpdate
        ' Each committed row is saved immediately, and then the count label is refreshed.
        ArtikelData.speichernZuAbschlag()
        infoAnzahlZA.Text = SGrid.countGridFilteredRows(GridZuAb, GridZuAb.Rows.Count)
    End Sub

#End Region

#Region "Richtwerte"

    Private Sub GridRW_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridRW.InitializeLayout
        Try
            ' The RW grid gets its own add/filter-row handler, kept for the RW toolbar toggles.
            addRowHndlRW = New SGrid.GridAddAndFilterRowHandler(e.Layout, False)
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case c.Key
                    Case "ID"
                        ' ID is read-only and narrow. GridRW_BeforeCellActivate also keeps the
                        ' cell from being entered.
                        c.CellActivation = Activation.NoEdit
                        c.MaxWidth = 50
                    Case "Netto"
                        SGrid.standardCellFormat(c)
                End Select
            Next
            infoAnzahlRWP.Text = SGrid.countGridRows(ArtikelData.viewRichtwerte)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridArtikelRW_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridArtikelRW.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, False)
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                If c.Key = "ProID" Then c.Hidden = True
                If c.Key = "AID" Then c.Header.Caption = "Nr"
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Artikel, die den aktiven Richtwert verwenden</summary>
    Private Sub showRWArtikel()
        Try
            ' A missing active row or a non-numeric ID, such as a new row before it is saved,
            ' clears the article list and resets the header to "RW".
            If GridRW.ActiveRow Is Nothing OrElse Not IsNumeric(GridRW.ActiveRow.Cells("ID").Value) Then
                GridArtikelRW.DataSource = Nothing
                lblRwInfo.Text = "RW"
                infoAnzahlRWA.Text = ""
                Exit Sub
            End If
            Dim dv As DataView = ArtikelData.viewRichtwertArtikelInfo(CLng(GridRW.ActiveRow.Cells("ID").Value))
            GridArtikelRW.DataSource = dv
            lblRwInfo.Text = GridRW.ActiveRow.Cells("Preiseinheit").Text & " " & GridRW.ActiveRow.Cells("Bezeichnung").Text
            infoAnzahlRWA.Text = SGrid.countGridRows(dv)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridRW_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridRW.AfterRowActivate
        showRWArtikel()
    End Sub

    Private Sub GridRW_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles GridRW.DoubleClickRow
        ' Double-click expands the lower panel before filling it, so the article list becomes
        ' visible.
        SplitContainer1.Panel2Collapsed = False
        showRWArtikel()
    End Sub

    Private Sub lblRwInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRwInfo.Click, UltraGroupBox6.Click
        showRWArtikel()
    End Sub

    Private Sub GridRW_BeforeCellActivate(ByVal sender As Object, ByVal e As CancelableCellEventArgs) Handles GridRW.BeforeCellActivate
        ' Cancelling activation keeps keyboard navigation and clicks out of the ID cells.
        If e.Cell.Column.Key = "ID" Then e.Cancel = True
    End Sub

    Private Sub GridRW_BeforeRowUpdate(ByVal sender As Object, ByVal e As CancelableRowEventArgs) Handles GridRW.BeforeRowUpdate
        Try
            ' An empty Preiseinheit cancels the commit, so GridRW_AfterRowUpdate does not save the
            ' row. Because of the ElseIf, a non-numeric Netto is set to 0 only when a unit is
            ' given.
            If Trim(e.Row.Cells("Preiseinheit").Text) = "" Then
                Stg.sdsMessage("Bitte geben Sie eine Preiseinheit an.", MsgBoxStyle.Exclamation, "Richtwert")
                e.Cancel = True
            ElseIf Not IsNumeric(e.Row.Cells("Netto").Value) Then
                e.Row.Cells("Netto").Value = 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub GridRW_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GridRW.AfterRowUpdate
        ' The reference values are saved on every committed row, and then the count label is
        ' updated.
        ArtikelData.speichernRichtwert()
        infoAnzahlRWP.Text = SGrid.countGridRows(ArtikelData.viewRichtwerte)
    End Sub

    Private Sub GridRW_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridRW.AfterRowsDeleted
        ' After deletion the data is saved and the count refreshed, and the article list is
        ' rebuilt for the row now active.
        ArtikelData.speichernRichtwert()
        infoAnzahlRWP.Text = SGrid.countGridRows(ArtikelData.viewRichtwerte)
        showRWArtikel()
    End Sub

#End Region

End Class
