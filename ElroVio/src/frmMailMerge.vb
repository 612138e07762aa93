' Form for composing a serial letter in a TX Text Control editor and building the list of
' recipients it is printed for. Addresses go into a DataTable with the columns cid, aid, Anschrift
' and Anrede. They come from a contact selector dialog, a sales wizard or single picks, and an
' UltraGrid shows them sorted; activating a row fills the letter's Anschrift and Anrede fields for
' preview. The nested MailMergeArchive class saves the letter and the table together to a .dat
' archive and loads them back, and MailMergeDataChanged tracks unsaved edits for the prompts on
' open and close. Merge printing copies the letter into a second editor and drives a PrintDocument
' whose QueryPageSettings and PrintPage handlers share a row cursor and a counter of remaining
' pages.
Imports TXTextControl
Imports Infragistics.Win.UltraWinGrid
Public Class frmMailMerge

    ''' <summary>
    ''' Set only at the end of Load. The zoom trackbar handler checks it, so trackbar changes before
    ''' then do not reach TextControl1.
    ''' </summary>
    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' Dirty flag for the archive. The editor's Changed event and every row event of AdressList set
    ''' it, and it is cleared only after a successful archive write or archive load. FormClosing and
    ''' ProjectOpen ask to save while it is True.
    ''' </summary>
    Private MailMergeDataChanged As Boolean = False
    ''' <summary>
    ''' Shared by ArchiveToFile and the ProjectOpen tool for reading and writing the archive file's
    ''' bytes.
    ''' </summary>
    Dim BN As priveVio.sdsHandler.BinaryHandler = New priveVio.sdsHandler.BinaryHandler
    ''' <summary>
    ''' Archive container reused for every save. ProjectOpen replaces it with the instance read from
    ''' disk, so later saves go into that instance.
    ''' </summary>
    Dim MailMergeDAT As MailMergeArchive = New MailMergeArchive

#Region "Datad LayOut"

    ''' <summary>
    ''' Address list behind the grid. It is declared WithEvents, so assigning a new table (in
    ''' CreateAdressTable or on archive load) moves the RowChanged, RowDeleted and TableNewRow
    ''' handlers to the new table, and the dirty flag keeps working after a replacement.
    ''' </summary>
    WithEvents AdressList As DataTable
    ''' <summary>
    ''' Replaces AdressList with an empty table. The grid still shows the old table until
    ''' ReadAdressList rebinds it, which is why callers run both in that order. cid and aid hold the
    ''' two clsAdress IDs used by the duplicate checks and the refresh; Anschrift and Anrede are
    ''' untyped, so they default to String and hold the text merged into the letter.
    ''' </summary>
    Private Sub CreateAdressTable()
        Try

            AdressList = New DataTable("vzMM")

            With AdressList.Columns
                .Add("cid", GetType(Long))
                .Add("aid", GetType(Long))
                .Add("Anschrift")
                .Add("Anrede")
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to a new DataView over the current AdressList, sorted by Anschrift. Grid
    ''' order, and with it the visible indexes that merge printing uses, is therefore alphabetical
    ''' by address text rather than insertion order. It must be called again whenever AdressList is
    ''' replaced.
    ''' </summary>
    Private Sub ReadAdressList()
        Try
            Dim dataview As DataView = New DataView(AdressList)
            dataview.Sort = "Anschrift"
            UltraGrid1.DataSource = dataview
            CountGrid1()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#End Region
#Region "Datei Handling"

    ''' <summary>
    ''' The status bar panel "Archive" is the only place the current archive path is kept. An empty
    ''' panel means the action has not been saved yet, and SaveArchiv then asks for a file.
    ''' </summary>
    Private Property ArchiveFileName() As String
        Get
            Return UltraStatusBar1.Panels("Archive").Text
        End Get
        Set(ByVal value As String)
            Try
                UltraStatusBar1.Panels("Archive").Text = value
                ' DirectoryInfo.Name returns the last path segment, so a path ending in
                ' \aktion.dat gives the title "Serienbrief - aktion.dat". The path does not have
                ' to exist.
                Dim DI As New IO.DirectoryInfo(value)
                Me.Text = "Serienbrief - " & DI.Name
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Saves to the current archive path and asks for one first when none is set. It returns False
    ''' if the dialog is cancelled or the write fails; FormClosing and ProjectOpen use this to stay
    ''' where they are rather than discard changes.
    ''' </summary>
    Private Function SaveArchiv() As Boolean
        Try
            If String.IsNullOrEmpty(ArchiveFileName) Then
                Dim saveD As New SaveFileDialog
                With saveD
                    .Filter = "Archivdatei (*.dat)|*.dat"
                    If .ShowDialog(Me) = DialogResult.OK Then
                        ' Setting the property first makes ArchiveToFile write to the chosen path,
                        ' and keeps that path for later saves without asking again.
                        ArchiveFileName = .FileName
                        Return ArchiveToFile()
                    Else
                        Return False
                    End If
                End With
            Else
                Return ArchiveToFile()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Holds an archive's two parts in the serializer: the letter bytes under the key "letterval"
    ''' and the address table, converted to bytes, under the key "TBL". ToByte produces the file
    ''' content, and the byte constructor rebuilds an archive from it. ContainsData tests only for
    ''' the table key, so ProjectOpen rejects files that lack an address table.
    ''' </summary>
    Private Class MailMergeArchive
        Dim HD As priveVio.sdsHashTableSerializer
        Sub New()
            Try
                HD = New priveVio.sdsHashTableSerializer
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' Rebuilds an archive from file bytes. If that throws, the error is shown and the
        ''' serializer is created without arguments, as in the parameterless constructor, so the
        ''' object can still be used.
        ''' </summary>
        Sub New(ByVal ByteValue() As Byte)
            Try
                HD = New priveVio.sdsHashTableSerializer(ByteValue, True)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                HD = New priveVio.sdsHashTableSerializer
            End Try
        End Sub
        ''' <summary>
        ''' Letter content as TextControl1 saves it in the internal binary format. After showing any
        ''' error, the getter returns Nothing.
        ''' </summary>
        Property LetterValue() As Byte()
            Get
                Try
                    Return HD.getByteValue("letterval", Nothing)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As Byte())
                Try
                    HD.setValue("letterval", value)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property
        ''' <summary>
        ''' The table is kept as bytes. The setter converts it with a new BinaryHandler and the
        ''' getter converts it back; when the key yields Nothing, the getter returns Nothing without
        ''' converting.
        ''' </summary>
        Property AdressTable() As DataTable
            Get
                Try
                    Dim tmpValue As Object = HD.getByteValue("TBL", Nothing)
                    If IsNothing(tmpValue) Then
                        Return CType(tmpValue, DataTable)
                    Else
                        Dim BN As New priveVio.sdsHandler.BinaryHandler
                        Return CType(BN.BinaryObjectFromByte(CType(tmpValue, Byte())), DataTable)
                    End If
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As DataTable)
                Try
                    Dim BN As New priveVio.sdsHandler.BinaryHandler
                    HD.setValue("TBL", BN.BinaryObjectToByte(value))
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Checks only the key "TBL", so the letter part may still be missing when this is True.
        ''' </summary>
        ReadOnly Property ContainsData() As Boolean
            Get
                Return HD.keyExitsts("TBL")
            End Get
        End Property
        Function ToByte() As Byte()
            Try
                Return HD.ToByte
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Fills MailMergeDAT with the current table and letter, then writes its bytes to
    ''' ArchiveFileName. The dirty flag is cleared only when the write returns True. Any failure
    ''' returns False and leaves the flag set, so a later close still prompts.
    ''' </summary>
    Private Function ArchiveToFile() As Boolean
        Try
            With MailMergeDAT
                .AdressTable = AdressList
                Dim tmpValue() As Byte = Nothing
                ' Save called with a Nothing array fills tmpValue through the ByRef parameter with
                ' the letter in internal format.
                TextControl1.Save(tmpValue, BinaryStreamType.InternalFormat)
                .LetterValue = tmpValue
            End With
            If Not BN.BinaryFileFromByte(Me.ArchiveFileName, MailMergeDAT.ToByte, True) Then Return False
            MailMergeDataChanged = False
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

#End Region

#Region "TextControl Handling"
    ''' <summary>
    ''' Inserts a named text field at the caret. The names "Anschrift" and "Anrede" are the keys
    ''' that PreviewRow and PD_QueryPageSettings pass to TxT.PlatzhalterFill, so a field only
    ''' receives merge data if its Name matches one of them.
    ''' </summary>
    Private Sub AddFunctionField(ByVal FieldName As String)
        Try

            With TextControl1
                Dim TF As New TXTextControl.TextField
                If FieldName = "Anschrift" Then
                    ' The address field gets its name plus seven "*" lines separated by CR LF, so
                    ' the placeholder takes eight lines in the layout before any data is filled
                    ' in.
                    TF.Text = "Anschrift" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*" & Chr(13) & Chr(10) & "*"
                Else
                    TF.Text = FieldName
                End If
                TF.ShowActivated = True
                TF.Name = FieldName
                TF.ID = 0
                .TextFields.Add(TF)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the letter marks the action as unsaved.
    ''' </summary>
    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        Try
            Me.MailMergeDataChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub TextControl1_ImageDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControl1.ImageDoubleClicked
        Try
            TextControl1.ImageAttributesDialog()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub TextControl1_TextFrameDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFrameEventArgs) Handles TextControl1.TextFrameDoubleClicked
        Try
            TextControl1.TextFrameAttributesDialog()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the context menu for a right-click. A text field at the input position wins over a
    ''' table, and the plain edit menu is used otherwise. The menu keys menPLH, menTBL and menEdit
    ''' must exist in UltraToolbarsManager1.
    ''' </summary>
    Private Sub TextControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextControl1.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                With TextControl1
                    If Not .TextFields.GetItem Is Nothing Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menPLH")
                    ElseIf Not .Tables.GetItem Is Nothing Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menTBL")
                    Else
                        Me.UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menEdit")
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' When the user empties a field and leaves it, the field's name is written back as its text,
    ''' so the field keeps visible content.
    ''' </summary>
    Private Sub TextControl1_TextFieldLeft(ByVal sender As Object, ByVal e As TextFieldEventArgs) Handles TextControl1.TextFieldLeft
        Try
            If e.TextField.Text = "" Then
                e.TextField.Text = e.TextField.Name
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Kontakt Edit"

    ''' <summary>
    ''' Declared WithEvents, so each new dialog that ContactSingle creates is hooked to the
    ''' ContactSelected and ContactSelectedAll handlers below when it is assigned.
    ''' </summary>
    Private WithEvents ContactSelector As dlgSelectContact

    ''' <summary>
    ''' Handles the tools of category "contact" by key; unknown keys do nothing.
    ''' </summary>
    Private Sub ExecuteContactOperation(ByVal ToolKey As String)
        Try

            ' The dialog is modal. Addresses arrive through the ContactSelected and
            ' ContactSelectedAll events while it is open, not through its return value.
            If ToolKey = "ContactSingle" Then
                ContactSelector = New dlgSelectContact(True)
                ContactSelector.ShowDialog(Me)

            ElseIf ToolKey = "ContactDialog" Then
                ' The sales wizard supplies three checkboxes and a date range. Each checked box
                ' issues a FakturaCustomerList query with its code ("A", "AB" or "R") under the
                ' same table name "CustList".
                Dim FD As New dlgWizzard(dlgWizzard.typFrmDialog.SelectSalesAddress)
                If FD.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Dim LD As New clsDataOperator
                    If FD.SelectSalesA.Checked Then LD.loadDaten("CustList", SQLEngine.SQLStrings.FakturaCustomerList("A", CDate(FD.SelectSalesFrom.Value), CDate(FD.SelectSalesTo.Value)), True)
                    If FD.SelectSalesAB.Checked Then LD.loadDaten("CustList", SQLEngine.SQLStrings.FakturaCustomerList("AB", CDate(FD.SelectSalesFrom.Value), CDate(FD.SelectSalesTo.Value)), True)
                    If FD.SelectSalesR.Checked Then LD.loadDaten("CustList", SQLEngine.SQLStrings.FakturaCustomerList("R", CDate(FD.SelectSalesFrom.Value), CDate(FD.SelectSalesTo.Value)), True)

                    Dim t As DataView = New DataView(LD.DataSet1.Tables("CustList"))

                    If t.Count > 0 Then
                        ' ToTable(True, ...) keeps only distinct KLID/KLPID pairs, so a customer
                        ' found in several results is added once per contact person, and a null
                        ' KLPID is passed as 0. These rows go through AddContact, so they are not
                        ' checked against addresses already in the list.
                        With t.ToTable(True, "KLID", "KLPID")
                            For j As Integer = 0 To .Rows.Count - 1
                                If .Rows(j).IsNull("KLPID") Then
                                    AddContact(CType(.Rows(j)("KLID"), Long), 0)
                                Else
                                    AddContact(CType(.Rows(j)("KLID"), Long), CType(.Rows(j)("KLPID"), Long))
                                End If
                            Next
                        End With
                    End If
                    CountGrid1()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If

            ElseIf ToolKey = "ContactDelete" Then
                ' The grid deletes its selected rows from the bound view.
                ' UltraGrid1_AfterRowsDeleted then commits the deletion and recounts.
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            ElseIf ToolKey = "ContactDeleteAll" Then
                ' Nothing is asked when the list is already empty.
                If Me.AdressList.Rows.Count > 0 Then

                    If sdsMessage("Möchten Sie die komplette Adressliste aus der Aktion entfernen?", MsgBoxStyle.OkCancel, Nothing) = System.Windows.Forms.DialogResult.OK Then
                        ' Clears the list by replacing the table, then rebinds the grid to the new
                        ' table.
                        CreateAdressTable()
                        ReadAdressList()
                    End If
                End If
            ElseIf ToolKey = "ContactRefresh" Then
                RefreshAdressList()
            End If
        Catch ex As Exception
            ' Resets the cursor here, because an exception in ContactDialog would otherwise leave
            ' the wait cursor showing.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Collects the Anschrift text of every row in AdressList's own row order, not the grid's
    ''' sorted order, as plain label text. It then opens the label form non-modally.
    ''' </summary>
    Private Sub ShowLabelPrinter()
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim frmL As New frmLabelPrint
            Dim LD As New PrintLabelData
            With AdressList
                For z As Integer = 0 To .Rows.Count - 1
                    LD.addPlainText(.Rows(z).Item("Anschrift").ToString)
                Next
            End With
            frmL.setLabelData(LD)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            frmL.Show()
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Re-reads every address from its stored cid/aid pair. Active addresses get their current
    ''' Anschrift and Anrede. Inactive ones are collected and removed after the loop, because
    ''' removing rows while indexing through .Rows would shift the later rows and skip one. Example:
    ''' three rows with the second one inactive leave two updated rows and show "1 inaktive Adressen
    ''' wurden entfernt.".
    ''' </summary>
    Private Sub RefreshAdressList()
        Try

            ' Above 200 rows the user may cancel before the slow per-row reload starts; with 200
            ' rows or fewer it proceeds without asking.
            If Me.AdressList.Rows.Count > 200 Then
                If sdsMessage("Der Vorgang kann einige Minuten beanspruchen, da die Adressliste viele Zeilen beinhaltet. Möchten Sie die Anschriften jetzt aktualisieren?", MsgBoxStyle.OkCancel, Nothing) = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If


            With AdressList
                If Me.AdressList.Rows.Count > 0 Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Dim TobeDeletet As System.Collections.ObjectModel.Collection(Of DataRow) = New System.Collections.ObjectModel.Collection(Of DataRow)

                    For j As Integer = 0 To .Rows.Count - 1
                        Dim tmpAdress As clsAdress = New clsAdress(.Rows(j).Item("cid"), .Rows(j).Item("aid"))
                        If tmpAdress.istAktiv Then
                            .Rows(j).Item("Anschrift") = tmpAdress(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
                            .Rows(j).Item("Anrede") = tmpAdress.Anrede
                            ' Commits the update so the row does not stay in the Modified state.
                            .Rows(j).AcceptChanges()
                        Else
                            TobeDeletet.Add(.Rows(j))
                        End If
                    Next

                    If TobeDeletet.Count > 0 Then
                        Dim sMessage As String = CStr(TobeDeletet.Count) & " inaktive Adressen wurden entfernt."
                        For Each tmp As DataRow In TobeDeletet
                            AdressList.Rows.Remove(tmp)
                            AdressList.AcceptChanges()
                        Next
                        ' The cursor is reset before the message box so it does not look busy
                        ' while waiting for the user.
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        sdsMessage(sMessage, MsgBoxStyle.Exclamation, Nothing)
                    End If

                End If
                CountGrid1()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            End With

        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Single pick from the contact dialog. It goes through the duplicate check that tells the user
    ''' when the address is already present.
    ''' </summary>
    Private Sub ContactSelector_ContactSelected(ByVal sender As Object, ByVal e As dlgSelectContact.SelectContactEventArgs) Handles ContactSelector.ContactSelected
        Try
            Me.AddContactCheckDouble(New clsAdress(e.ContactData.ID, e.ContactData.AnsprechpartnerID))
            CountGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds many contacts from the dialog's grid, with the scope set by the event: only the
    ''' selected rows, only rows that are not filtered out, or every top-level row. With
    ''' ContactPersonPreferred, a contact that has child rows in band "AP" is added through those
    ''' children only, and the parent is added only when it has none. Otherwise the parent and all
    ''' its children are added. Each branch appears twice, once with AddContactCheckDouble and once
    ''' with AddContact.
    ''' </summary>
    Private Sub ContactSelector_ContactSelectedAll(ByVal Sender As Object, ByVal e As dlgSelectContact.SelectContactAllEventArgs) Handles ContactSelector.ContactSelectedAll
        Try

            Dim SchreibePrüfung As DialogResult
            SchreibePrüfung = DialogResult.Yes
            ' The duplicate-check question appears only when both the current list and the
            ' incoming set exceed 100. For example, 150 existing and 120 incoming asks, while 150
            ' existing and 50 incoming does not and checks silently. Yes checks, No adds without
            ' checking, Cancel aborts.
            If AdressList.Rows.Count > 100 And e.Count > 100 Then
                SchreibePrüfung = sdsMessage("Aufgrund der großen Anzahl Adressen kann die Überprüfung auf Doppelauswahl viel Zeit beanspruchen. Soll die Prüfung dennoch durchgeführt werden?", MsgBoxStyle.YesNoCancel, Nothing)
                If SchreibePrüfung = DialogResult.Cancel Then
                    Exit Sub
                End If
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Band "AP" is the child band whose rows are treated as contact persons, so it must
            ' exist in the dialog grid's layout.
            Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = e.MyGrid.DisplayLayout.Bands("AP")


            If e.IsRowSelection Then
                ' Each selected row goes through the same band-based mapping in AddContact or
                ' AddContactCheckDouble, which picks the ID columns by the row's band.
                Dim rw As Selected = e.MyGrid.Selected
                If SchreibePrüfung = DialogResult.Yes Then
                    For Each rw2 As UltraGridRow In rw.Rows
                        AddContactCheckDouble(rw2)
                    Next
                Else
                    For Each rw2 As UltraGridRow In rw.Rows
                        AddContact(rw2)
                    Next
                End If
                rw = Nothing
            ElseIf e.IsFilterSelection Then

                If e.ContactPersonPreferred Then

                    If SchreibePrüfung = DialogResult.Yes Then
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.IsFilteredOut = False Then
                                If rw2.HasChild(Band) Then
                                    ' Walks all children in band AP, starting from the first and
                                    ' moving on through HasNextSibling and GetSibling, and adds
                                    ' each one.
                                    Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                    AddContactCheckDouble(Row3)
                                    While Row3.HasNextSibling
                                        Row3 = Row3.GetSibling(SiblingRow.Next)
                                        AddContactCheckDouble(Row3)
                                    End While
                                Else
                                    AddContactCheckDouble(rw2)
                                End If
                            End If
                        Next

                    Else
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.IsFilteredOut = False Then
                                If rw2.HasChild(Band) Then
                                    Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                    AddContact(Row3)
                                    While Row3.HasNextSibling
                                        Row3 = Row3.GetSibling(SiblingRow.Next)
                                        AddContact(Row3)
                                    End While
                                Else
                                    AddContact(rw2)
                                End If
                            End If
                        Next

                    End If

                Else
                    If SchreibePrüfung = DialogResult.Yes Then
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.IsFilteredOut = False Then
                                AddContactCheckDouble(rw2)
                                If rw2.HasChild(Band) Then
                                    Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                    AddContactCheckDouble(Row3)
                                    While Row3.HasNextSibling
                                        Row3 = Row3.GetSibling(SiblingRow.Next)
                                        AddContactCheckDouble(Row3)
                                    End While
                                End If
                            End If
                        Next
                    Else
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.IsFilteredOut = False Then
                                AddContact(rw2)
                                If rw2.HasChild(Band) Then
                                    Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                    AddContact(Row3)
                                    While Row3.HasNextSibling
                                        Row3 = Row3.GetSibling(SiblingRow.Next)
                                        AddContact(Row3)
                                    End While
                                End If
                            End If
                        Next
                    End If

                End If
            Else
                ' No selection mode: every top-level row of the grid is used, whether filtered or
                ' not.
                If e.ContactPersonPreferred Then
                    If SchreibePrüfung = DialogResult.Yes Then
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.HasChild(Band) Then
                                Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                AddContactCheckDouble(Row3)
                                While Row3.HasNextSibling
                                    Row3 = Row3.GetSibling(SiblingRow.Next)
                                    AddContactCheckDouble(Row3)
                                End While
                            Else
                                AddContactCheckDouble(rw2)
                            End If
                        Next

                    Else
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            If rw2.HasChild(Band) Then
                                Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                AddContact(Row3)
                                While Row3.HasNextSibling
                                    Row3 = Row3.GetSibling(SiblingRow.Next)
                                    AddContact(Row3)
                                End While
                            Else
                                AddContact(rw2)
                            End If
                        Next
                    End If

                Else
                    If SchreibePrüfung = DialogResult.Yes Then
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            AddContactCheckDouble(rw2)
                            If rw2.HasChild(Band) Then
                                Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                AddContactCheckDouble(Row3)
                                While Row3.HasNextSibling
                                    Row3 = Row3.GetSibling(SiblingRow.Next)
                                    AddContactCheckDouble(Row3)
                                End While
                            End If
                        Next
                    Else
                        For Each rw2 As UltraGridRow In e.MyGrid.Rows
                            AddContact(rw2)
                            If rw2.HasChild(Band) Then
                                Dim Row3 As UltraGridRow = rw2.GetChild(ChildRow.First, Band)
                                AddContact(Row3)
                                While Row3.HasNextSibling
                                    Row3 = Row3.GetSibling(SiblingRow.Next)
                                    AddContact(Row3)
                                End While
                            End If
                        Next
                    End If
                End If
            End If
            CountGrid1()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a grid row from the contact dialog unless it is already listed, without any message. A
    ''' band-0 row is a contact and becomes clsAdress(KLID, -1); a row of any other band is a
    ''' contact person and uses its KID and RID cells.
    ''' </summary>
    Sub AddContactCheckDouble(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridRow)

        Try
            Dim Adress As clsAdress = Nothing

            If e.Band.Index = 0 Then
                Adress = New clsAdress(e.Cells("KLID").Value, -1)
            Else
                Adress = New clsAdress(e.Cells("KID").Value, e.Cells("RID").Value)
            End If


            ' Überprüfen, ob Adresse enthalten ist
            Dim tmpDV() As DataRow = AdressList.Select("cid=" & Adress.AdressID.ToString & " and aid=" & Adress.AnsprechpartnerID.ToString)
            ' An exact cid/aid match ends the method silently. The filter is built from the
            ' clsAdress's AdressID and AnsprechpartnerID; if those are 42 and -1, it reads "cid=42
            ' and aid=-1".
            If tmpDV.Length > 0 Then
                Exit Sub
            Else
                ' For addresses that are not a company, a second lookup compares aid with this
                ' address's AdressID, and any match also skips the add.
                If Adress.istFirma = False Then

                    tmpDV = AdressList.Select("aid=" & Adress.AdressID.ToString)
                    If tmpDV.Length > 0 Then
                        Exit Sub
                    End If
                End If
            End If

            ' NewRow raises TableNewRow and Rows.Add raises RowChanged, and both set the dirty
            ' flag. AcceptChanges then commits the row as Unchanged.
            Dim tmpRow As DataRow = AdressList.NewRow
            tmpRow("cid") = Adress.AdressID
            tmpRow("aid") = Adress.AnsprechpartnerID
            tmpRow("Anschrift") = Adress.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            tmpRow("Anrede") = Adress.Anrede

            AdressList.Rows.Add(tmpRow)
            tmpRow.AcceptChanges()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same mapping from grid row to address as AddContactCheckDouble but always appends,
    ''' so repeated calls can create duplicate rows.
    ''' </summary>
    Sub AddContact(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim Adress As clsAdress = Nothing

            If e.Band.Index = 0 Then
                Adress = New clsAdress(e.Cells("KLID").Value, -1)
            Else
                Adress = New clsAdress(e.Cells("KID").Value, e.Cells("RID").Value)
            End If

            Dim tmpRow As DataRow = AdressList.NewRow
            tmpRow("cid") = Adress.AdressID
            tmpRow("aid") = Adress.AnsprechpartnerID
            tmpRow("Anschrift") = Adress.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            tmpRow("Anrede") = Adress.Anrede

            AdressList.Rows.Add(tmpRow)
            tmpRow.AcceptChanges()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Single-address version of the duplicate check. Unlike the grid-row overload, it tells the
    ''' user when the address is already listed.
    ''' </summary>
    Sub AddContactCheckDouble(ByVal e As clsAdress)

        Try

            ' Überprüfen, ob Adresse enthalten ist
            Dim tmpDV() As DataRow = AdressList.Select("cid=" & e.AdressID.ToString & " and aid=" & e.AnsprechpartnerID.ToString)
            If tmpDV.Length > 0 Then
                sdsMessage("Die Adresse ist bereits enthalten.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            Else
                If e.istFirma = False Then
                    tmpDV = AdressList.Select("aid=" & e.AdressID.ToString)
                    If tmpDV.Length > 0 Then
                        sdsMessage("Die Adresse ist bereits enthalten.", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If
                End If
            End If

            Dim tmpRow As DataRow = AdressList.NewRow
            tmpRow("cid") = e.AdressID
            tmpRow("aid") = e.AnsprechpartnerID
            tmpRow("Anschrift") = e.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            tmpRow("Anrede") = e.Anrede
            AdressList.Rows.Add(tmpRow)
            tmpRow.AcceptChanges()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the address without any duplicate check.
    ''' </summary>
    Sub AddContact(ByVal e As clsAdress)
        Try
            Dim tmpRow As DataRow = AdressList.NewRow
            tmpRow("cid") = e.AdressID
            tmpRow("aid") = e.AnsprechpartnerID
            tmpRow("Anschrift") = e.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            tmpRow("Anrede") = e.Anrede
            AdressList.Rows.Add(tmpRow)
            tmpRow.AcceptChanges()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the address from a customer ID and a contact person ID; ContactDialog passes 0 when
    ''' the customer has no contact person.
    ''' </summary>
    Sub AddContact(ByVal ID As Long, ByVal ContactPerson As Long)
        Try
            Dim tmpAdress As clsAdress = New clsAdress(ID, ContactPerson)
            Dim tmpRow As DataRow = AdressList.NewRow
            tmpRow("cid") = tmpAdress.AdressID
            tmpRow("aid") = tmpAdress.AnsprechpartnerID
            tmpRow("Anschrift") = tmpAdress.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            tmpRow("Anrede") = tmpAdress.Anrede
            AdressList.Rows.Add(tmpRow)
            tmpRow.AcceptChanges()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#End Region

#Region " Grundlyout der Grid"


    ''' <summary>
    ''' Writes the grid's row count, prefixed "Zeilen: ", to the status panel "Anzahl", passing the
    ''' table's total row count along with the grid.
    ''' </summary>
    Private Sub CountGrid1()
        Try
            UltraStatusBar1.Panels("Anzahl").Text = SGrid.countGridFilteredRows(UltraGrid1, Me.AdressList.Rows.Count, "Zeilen: ")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the Anschrift and Anrede fields of TextControl1 itself with the values of the given
    ''' row, so the editor shows that recipient.
    ''' </summary>
    Private Sub PreviewRow(ByVal rw As UltraGridRow)
        Try
            Dim tmpAnschrift As String = rw.Cells("Anschrift").Value.ToString
            Dim tmpAnrede As String = rw.Cells("Anrede").Value.ToString

            TxT.PlatzhalterFill(TextControl1, "Anschrift", tmpAnschrift, False, False)
            TxT.PlatzhalterFill(TextControl1, "Anrede", tmpAnrede, False, False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "AdressAdapter"
    ''' <summary>
    ''' RowChanged also fires for AcceptChanges, so the commit calls after each add set the flag as
    ''' well. It stays set until the next successful save or load.
    ''' </summary>
    Private Sub AdressList_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles AdressList.RowChanged
        Try
            Me.MailMergeDataChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fired after grid deletions, and sets the dirty flag.
    ''' </summary>
    Private Sub AdressList_RowDeleted(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles AdressList.RowDeleted
        Try
            Me.MailMergeDataChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fires on every NewRow, even before the row is added to the table.
    ''' </summary>
    Private Sub AdressList_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles AdressList.TableNewRow
        Try
            Me.MailMergeDataChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region


#Region "Grid Events"

    ''' <summary>
    ''' Previews the newly active row. IsDataRow excludes rows that are not data rows, such as
    ''' group-by rows.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            With UltraGrid1
                If .ActiveRow.IsDataRow Then
                    PreviewRow(.ActiveRow)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the grid's deletions so deleted rows leave the table. Rows.Count, which CountGrid1,
    ''' the print dialog and the empty-list checks use, then matches what is shown.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            Me.AdressList.AcceptChanges()
            CountGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                PreviewRow(e.Row)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the Anschrift column, multi-line and without a header, with rows sized to their
    ''' content, so each grid row looks like an address block. cid, aid and Anrede stay hidden but
    ''' remain in the row cells that PreviewRow and merge printing read.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


            With e.Layout.Override
                ' A cell click selects the whole row, which the ContactDelete tool then removes.
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .RowSpacingBefore = 2
            End With


            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree


            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If col.Key = "Anschrift" Then
                    col.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                Else
                    col.Hidden = True
                End If
            Next

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Textcontrol Verwaltung"

    ''' <summary>
    ''' Runs a table tool by key. "addTBL" asks for rows and columns in a wizard and inserts the
    ''' table. Every other key acts on the table at the input position, and a hint is shown when
    ''' there is none. Unknown keys inside a table do nothing.
    ''' </summary>
    Private Sub DoTableAction(ByVal key As String)
        Try
            If key = "addTBL" Then
                Dim TDia As New dlgWizzard(dlgWizzard.typFrmDialog.Tabelle)
                If TDia.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    TextControl1.Tables.Add(TDia.tblRows.Value, TDia.tblCols.Value)
                End If
                TDia.Dispose()
            Else
                If Not IsNothing(TextControl1.Tables.GetItem) Then
                    With TextControl1.Tables.GetItem
                        If key = "delTBL" Then
                            TextControl1.Tables.Remove()
                        ElseIf key = "addRow" Then
                            ' Adds one row after or before the current row; the column keys
                            ' likewise insert next to the current column.
                            .Rows.Add(TableAddPosition.After, 1)
                        ElseIf key = "addRowBevor" Then
                            .Rows.Add(TableAddPosition.Before, 1)
                        ElseIf key = "addCol" Then
                            .Columns.Add(TableAddPosition.After)
                        ElseIf key = "addColBevor" Then
                            .Columns.Add(TableAddPosition.Before)
                        ElseIf key = "delRow" Then
                            .Rows.Remove()
                        ElseIf key = "delCol" Then
                            .Columns.Remove()
                        ElseIf key = "selTBL" Then
                            .Select()
                        ElseIf key = "FormatTBL" Then
                            TextControl1.TableFormatDialog()
                        End If
                    End With
                Else
                    sdsMessage("Bitte klicken Sie in eine Tabelle", MsgBoxStyle.Exclamation, Nothing)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the input position is inside a text field; otherwise it does nothing.
    ''' </summary>
    Private Sub DoTextFieldAction(ByVal key As String)
        Try
            With TextControl1
                If Not IsNothing(.TextFields.GetItem) Then
                    If key = "delField" Then
                        .TextFields.Remove(.TextFields.GetItem, False)
                    ElseIf key = "TextFieldInfo" Then
                        sdsMessage("ID: " & .TextFields.GetItem.ID & "Key: " & .TextFields.GetItem.Name, MsgBoxStyle.Exclamation, Nothing)
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
#End Region

#Region "ZoomTrackBar"
    ''' <summary>
    ''' The trackbar value is used directly as the zoom factor, and changes are ignored until Load
    ''' has finished.
    ''' </summary>
    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTrackBar1.ValueChanged
        Try
            If IsLoaded Then
                TextControl1.ZoomFactor = UltraTrackBar1.Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Briefvorlagen"
    ''' <summary>
    ''' Loads the double-clicked template into the letter, closes the ribbon's application menu and
    ''' gives focus back to the editor.
    ''' </summary>
    Private Sub SdsTextTemplateSelector1_TemplateDoubleClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles SdsTextTemplateSelector1.TemplateDoubleClicked
        Try
            TxT.loadTXT(Me.TextControl1, SdsTextTemplateSelector1.selectedTemplateValue)
            Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.CloseUp()
            TextControl1.Focus()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Print Range"
    ''' <summary>
    ''' Declared WithEvents, so the dialog that PrintMM creates is wired to
    ''' PrintRowHandler_PrintRange when it is assigned.
    ''' </summary>
    Private WithEvents PrintRowHandler As dlgMailMerge
    ''' <summary>
    ''' Print document driven by the QueryPageSettings and PrintPage handlers below. It prints from
    ''' TextControl2, which PrintMM loads with a copy of the letter.
    ''' </summary>
    Private WithEvents PD As New System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Sets the inclusive row range and starts printing; the page loop ends once the row cursor
    ''' passes EndRow.
    ''' </summary>
    Private Sub PrintRowHandler_PrintRange(ByVal sender As Object, ByVal e As dlgMailMerge.MailmergePrintRangeEventArgs) Handles PrintRowHandler.PrintRange
        Try
            MailMergeRow = e.StartRow
            ToMaxMailMergeRow = e.EndRow
            PD.Print()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Visible grid index of the next recipient to merge; QueryPageSettings advances it.
    ''' </summary>
    Private MailMergeRow As Integer
    ''' <summary>
    ''' Last visible grid index to print, inclusive.
    ''' </summary>
    Private ToMaxMailMergeRow As Integer
    ''' <summary>
    ''' Pages of the current merged letter still to print. A value of 0 means the next
    ''' QueryPageSettings merges the next row.
    ''' </summary>
    Private MailMergePage As Integer

    ''' <summary>
    ''' Prints one page of the merged letter per call and decides whether another page follows.
    ''' Example: rows 0 to 1 with a two-page letter give four pages, row 0 pages 1 and 2, then row 1
    ''' pages 1 and 2. After the last page the counter is 0 and the cursor is 2, which is above 1,
    ''' so HasMorePages becomes False.
    ''' </summary>
    Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        Try
            If Me.MailMergePage > 0 Then
                ' MailMergePage counts down the pages still to print; the letter goes out from page 1
                TextControl2.Print(TextControl2.Pages - MailMergePage + 1, e)
                MailMergePage -= 1
            End If

            ' More pages follow while pages of the current letter remain or rows are still left.
            If MailMergePage = 0 And MailMergeRow > Me.ToMaxMailMergeRow Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page, but acts only once the previous letter is fully printed. It then
    ''' takes the row at the current visible index, so the grid's sort and filter decide the order.
    ''' It fills TextControl2's Anschrift and Anrede fields, takes the page count of the filled
    ''' letter and advances the cursor.
    ''' </summary>
    Private Sub PD_QueryPageSettings(ByVal sender As Object, _
                                     ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PD.QueryPageSettings

        Try
            If MailMergePage = 0 Then
                If MailMergeRow <= Me.ToMaxMailMergeRow Then
                    ' Merge Daten

                    Dim rw As UltraGridRow = UltraGrid1.Rows.GetRowAtVisibleIndex(MailMergeRow)

                    TxT.PlatzhalterFill(TextControl2, "Anschrift", rw.Cells("Anschrift").Value.ToString, False, False)
                    TxT.PlatzhalterFill(TextControl2, "Anrede", rw.Cells("Anrede").Value.ToString, False, False)

                    ' Taken after the fields are filled, so the count matches the merged letter.
                    MailMergePage = TextControl2.Pages
                    MailMergeRow += 1
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Yes saves, and keeps the form open if the save fails or its dialog is cancelled. Cancel
    ''' keeps the form open, and No closes without saving.
    ''' </summary>
    Private Sub frmMailMerge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim tmpResult As DialogResult
            If Me.MailMergeDataChanged Then
                tmpResult = sdsMessage("Möchten Sie die Änderungen an der Aktion speichern?", MsgBoxStyle.YesNoCancel, Nothing)
                If tmpResult = DialogResult.Yes Then
                    If Not SaveArchiv() Then
                        e.Cancel = True
                    End If
                ElseIf tmpResult = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches the button and ruler bars to the editor, creates and binds the empty address list
    ''' and loads the letter templates. Only then does it set IsLoaded.
    ''' </summary>
    Private Sub frmMailMerge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            With TextControl1
                .ButtonBar = ButtonBar1
                .RulerBar = RulerBar1
                .VerticalRulerBar = RulerBar2
            End With

            CreateAdressTable()
            ReadAdressList()
            SdsTextTemplateSelector1.loadTemplates(sdsDeclarations.DruckVorlagenStruktur.Brief)
            IsLoaded = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Always cancels, so users cannot open the toolbar customize dialog.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Central dispatcher for all toolbar and ribbon tools. Category "contact" is tested before any
    ''' key, and the categories "FLD" and "TBL" only after all keys, so a key listed here takes
    ''' precedence over those two categories.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "contact" Then
                ExecuteContactOperation(e.Tool.Key)
            ElseIf e.Tool.Key = "close" Then
                Me.Close()
            ElseIf e.Tool.Key = "ProjectOpen" Then
                ' With unsaved changes, Cancel, or Yes followed by a failed or cancelled save,
                ' stops before the open dialog; No discards the changes.
                If Me.MailMergeDataChanged Then
                    Dim tmpResult As DialogResult = sdsMessage("Möchten Sie die Änderungen an der Aktion speichern?", MsgBoxStyle.YesNoCancel, Nothing)
                    If tmpResult = DialogResult.Cancel OrElse (tmpResult = DialogResult.Yes AndAlso Not SaveArchiv()) Then Exit Sub
                End If
                Dim LoadD As New System.Windows.Forms.OpenFileDialog
                With LoadD
                    .Filter = "Archivdatei (*.dat)|*.dat"
                    If .ShowDialog(Me) = DialogResult.OK Then
                        Dim BI As New MailMergeArchive(BN.BinaryFileToByte(.FileName))
                        ' Files without an address table are ignored silently, and the current
                        ' action stays loaded.
                        If BI.ContainsData Then
                            ArchiveFileName = .FileName
                            MailMergeDAT = BI
                            TextControl1.Load(MailMergeDAT.LetterValue, BinaryStreamType.InternalFormat)
                            ' Replaces the table. WithEvents rewires the row handlers, and
                            ' ReadAdressList rebinds the grid to the new table.
                            AdressList = MailMergeDAT.AdressTable
                            ReadAdressList()
                            ' Cleared after all loading steps, so any change handler they fired
                            ' does not leave the action marked unsaved.
                            MailMergeDataChanged = False
                        End If
                    End If
                End With
            ElseIf e.Tool.Key = "ProjectSave" Then
                SaveArchiv()
            ElseIf e.Tool.Key = "SaveAs" Then
                Dim SaveD As New SaveFileDialog
                With SaveD
                    .Filter = "Archivdatei (*.dat)|*.dat"
                    If .ShowDialog(Me) = DialogResult.OK Then
                        ' The new path is set first, so SaveArchiv writes to it without asking.
                        ArchiveFileName = .FileName
                        SaveArchiv()
                    End If
                End With

            ElseIf e.Tool.Key = "Open" Then
                Dim LoadD As New System.Windows.Forms.OpenFileDialog
                With LoadD
                    .Filter = "Textdokument (*.doc)|*.doc|RTF-Dokument (*.rtf)|*.rtf"
                    If .ShowDialog(Me) = DialogResult.OK Then
                        ' FilterIndex is 1-based, so 2 is the RTF entry; anything else is loaded
                        ' as WordprocessingML.
                        If .FilterIndex = 2 Then
                            TextControl1.Load(.FileName, Global.TXTextControl.StreamType.RichTextFormat)
                        Else
                            TextControl1.Load(.FileName, Global.TXTextControl.StreamType.WordprocessingML)
                        End If
                    End If
                End With

            ElseIf e.Tool.Key = "Save" Then
                Dim SaveD As New SaveFileDialog
                With SaveD
                    .Filter = "Textdokument (*.doc)|*.doc|RTF-Dokument (*.rtf)|*.rtf"
                    If .ShowDialog(Me) = DialogResult.OK Then
                        If .FilterIndex = 2 Then
                            TextControl1.Save(.FileName, Global.TXTextControl.StreamType.RichTextFormat)
                        Else
                            TextControl1.Save(.FileName, Global.TXTextControl.StreamType.WordprocessingML)
                        End If
                    End If
                End With

            ElseIf e.Tool.Key = "PrintMM" Then
                ' Copies the letter through a byte array into TextControl2, so merging fills
                ' fields in the copy and leaves TextControl1 untouched. The dialog receives the
                ' row count and starts printing through its PrintRange event.
                If Me.AdressList.Rows.Count > 0 Then

                    Dim Save As Byte() = Nothing
                    TextControl1.Save(Save, BinaryStreamType.InternalUnicodeFormat)

                    TextControl2.Load(Save, BinaryStreamType.InternalUnicodeFormat)
                    PrintRowHandler = New dlgMailMerge(Me.AdressList.Rows.Count)
                    PrintRowHandler.ShowDialog(Me)

                Else
                    sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation, Nothing)
                End If


            ElseIf e.Tool.Key = "PrintLabels" Then
                If Me.AdressList.Rows.Count > 0 Then
                    ShowLabelPrinter()
                Else
                    sdsMessage("Die Adressliste ist leer.", MsgBoxStyle.Exclamation, Nothing)
                End If

            ElseIf e.Tool.Key = "Drucken" Then
                druckT(sdsDeclarations.typDruckBeleg.Blanko, TextControl1, "Dokument1")

            ElseIf e.Tool.Key = "address" Then
                AddFunctionField("Anschrift")

            ElseIf e.Tool.Key = "recepient" Then
                AddFunctionField("Anrede")

            ElseIf e.Tool.Key = "first" Then
                SGrid.activateFistLast(UltraGrid1, True, False)
            ElseIf e.Tool.Key = "last" Then
                SGrid.activateFistLast(UltraGrid1, False, False)
            ElseIf e.Tool.Key = "selectall" Then
                TextControl1.SelectAll()
            ElseIf e.Tool.Key = "Cut" Then
                TextControl1.Cut()
            ElseIf e.Tool.Key = "Copy" Then
                TextControl1.Copy()
            ElseIf e.Tool.Key = "Paste" Then
                TextControl1.Focus()
                TextControl1.Paste()
            ElseIf e.Tool.Key = "Undo" Then
                TextControl1.Undo()
            ElseIf e.Tool.Key = "Redo" Then
                TextControl1.Redo()
            ElseIf e.Tool.Key = "PicFix" Then
                ' Inserts an image inline with the text at the caret, stored as a link rather than
                ' embedded.
                Dim IM As TXTextControl.Image = New TXTextControl.Image
                IM.SaveMode = TXTextControl.ImageSaveMode.Linked
                TextControl1.Focus()
                TextControl1.Images.Add(IM, TextControl1.InputPosition.Location, TXTextControl.ImageInsertionMode.InlineWithText)

            ElseIf e.Tool.Key = "Pic" Then
                ' Same as PicFix, but the image is placed at an absolute position.
                Dim IM As New TXTextControl.Image

                IM.SaveMode = TXTextControl.ImageSaveMode.Linked
                TextControl1.Focus()
                TextControl1.Images.Add(IM, TXTextControl.HorizontalAlignment.Default, -1, TXTextControl.ImageInsertionMode.AbsolutePosition)
            ElseIf e.Tool.Key = "addTxFrame" Then
                With TextControl1
                    ' A 1000 x 1000 text frame is inserted at the caret's text position.
                    Dim tmpTx As TextFrame = New TextFrame(New Size(1000, 1000))
                    .TextFrames.Add(tmpTx, .InputPosition.TextPosition)
                End With

            ElseIf e.Tool.Key = "Zeichen" Then
                TextControl1.FontDialog()
            ElseIf e.Tool.Key = "Absatz" Then
                TextControl1.ParagraphFormatDialog()
            ElseIf e.Tool.Key = "Suchen" Then
                TextControl1.Find()
            ElseIf e.Tool.Key = "Ersetzen" Then
                TextControl1.Replace()

            ElseIf e.Tool.Key = "List" Then
                TextControl1.ListFormatDialog()
            ElseIf e.Tool.Key = "Tabstopp" Then
                TextControl1.TabDialog()
            ElseIf e.Tool.Key = "formatPge" Then
                TextControl1.SectionFormatDialog(0)
            ElseIf e.Tool.Key = "FormatIMG" Then

                ' The image and frame dialogs open only when an image or frame is selected;
                ' otherwise a hint is shown.
                If Not IsNothing(TextControl1.Images.GetItem) Then
                    TextControl1.ImageAttributesDialog()
                Else
                    sdsMessage("Bitte wählen Sie eine Grafik aus.", MsgBoxStyle.Exclamation, Nothing)
                End If

            ElseIf e.Tool.Key = "FormatFRM" Then

                If Not IsNothing(TextControl1.TextFrames.GetItem) Then
                    TextControl1.TextFrameAttributesDialog()
                Else
                    sdsMessage("Bitte wählen Sie ein Textframe aus.", MsgBoxStyle.Exclamation, Nothing)
                End If

            ElseIf e.Tool.SharedProps.Category = "FLD" Then
                DoTextFieldAction(e.Tool.Key)

            ElseIf e.Tool.SharedProps.Category = "TBL" Then
                DoTableAction(e.Tool.Key)

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try


    End Sub

End Class
