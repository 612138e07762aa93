''' <summary>
''' MDI parent window that hosts frmArtikel child windows, each tied to a price list by ID, name and
''' type. On load it opens one child, as a central list, for the row given by
''' Stg.cdPreislisten.rwEigeneArtikel. Toolbar clicks then either open a list chosen in
''' frmPreislisten, reusing an open child whose WgpID and PreislistenTyp match, or create a new
''' local list. Creating a local list writes a .art file from the embedded Artikel resource into the
''' shared client directory, registers the list and builds its article list before its window opens.
''' Every handler and method here reports exceptions through Stg.sdsMessage instead of letting them
''' propagate.
''' </summary>
Public Class mdiArtikel

#Region "Methoden"

    ''' <summary>
    ''' Nothing happens unless the selection dialog returns OK.
    ''' </summary>
    Private Sub openPL()

        Try
            Dim nFormPreislisten As New frmPreislisten(False)
            If nFormPreislisten.ShowDialog(Me) = DialogResult.OK Then
                If MdiChildren.Length > 0 Then
                    ' A child matches only when both ID and type agree, so the same ID opened with
                    ' a different type gets its own window.
                    For i = 0 To MdiChildren.Length - 1
                        If MdiChildren(i).GetType Is GetType(frmArtikel) Then
                            With CType(MdiChildren(i), frmArtikel)
                                If .WgpID = nFormPreislisten.selectedID And .PreislistenTyp = nFormPreislisten.selectedTyp Then
                                    .WindowState = FormWindowState.Maximized
                                    .BringToFront()
                                    ' Leaving here prevents a duplicate window for a list that is
                                    ' already open.
                                    Exit Sub
                                End If
                            End With
                        End If
                    Next
                End If
                Dim nForm As New frmArtikel(nFormPreislisten.selectedID, nFormPreislisten.selectedName, nFormPreislisten.selectedTyp)
                With nForm
                    .MdiParent = Me
                    .Show()
                    .BringToFront()
                End With
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    Private Sub newLocalPreisliste()

        Try

            Dim nFormInput As New dlgInput(dlgInput.typInput.Text, 0, "Preisliste erstellen")
            If nFormInput.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The entered name becomes the file name directly, so "Test" gives
                ' DirectoryShared\Test.art.
                Dim path As String = CFG.Client.DirectoryShared & "\" & nFormInput.Bezeichnung.Text & ".art"
                ' The file-existence check runs only when checkPreislistenNameExists returns False
                ' for the name; otherwise the code goes straight on to write the file.
                If Not Stg.cdPreislisten.checkPreislistenNameExists(nFormInput.Bezeichnung.Text, True) Then
                    Dim nFile As New System.IO.FileInfo(path)
                    If nFile.Exists Then
                        Stg.sdsMessage("Eine Preislisten-Datei mit diesem Namen ist bereits vorhanden.", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If
                End If

                ' The order matters: the file is written first, then the list record is added with
                ' today's date, and the returned ID is used both to build the article list and to
                ' open the window.
                Fkts.BinaryFileFromByte(path, My.Resources.Artikel, True)
                Dim nID As Int64 = Stg.cdPreislisten.addLocalPreisliste(nFormInput.Bezeichnung.Text, Today)
                Stg.cdPreislisten.createArtikelListe(nID, nFormInput.Bezeichnung.Text)

                Dim nForm As New frmArtikel(nID, nFormInput.Bezeichnung.Text, typPreisliste.Local)
                With nForm
                    .MdiParent = Me
                    .Show()
                    .BringToFront()
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


#End Region

#Region "Form-Events"

    Private Sub mdiArtikel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is handed to Stg.closeForm, and any exception it raises is shown as a
            ' message.
            Stg.closeForm(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub mdiArtikel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim nRow As DataRow = Stg.cdPreislisten.rwEigeneArtikel
            ' CLng and CStr convert the row's WgpID and Warengruppe columns, so a missing or
            ' DBNull value throws and is reported by the Catch.
            Dim nForm As New frmArtikel(CLng(nRow("WgpID")), CStr(nRow("Warengruppe")), typPreisliste.Zentral)
            With nForm
                .MdiParent = Me
                .Show()
                .BringToFront()
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#End Region

#Region "Controls-Events"

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            ' Tools are dispatched by their key, and any key not listed here is ignored.
            If e.Tool.Key = "Beenden" Then
                Me.Close()
            ElseIf e.Tool.Key = "openPL" Then
                openPL()
            ElseIf e.Tool.Key = "editPL" Then
                ' frmPreislisten is created with True here, whereas openPL passes False, and the
                ' dialog result is not used.
                Dim nForm As New frmPreislisten(True)
                nForm.ShowDialog(Me)
            ElseIf e.Tool.Key = "newPL" Then
                newLocalPreisliste()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
