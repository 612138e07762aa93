' Hosts the main list form's toolbar, tile panel and numeric editor handlers. Toolbar clicks are
' dispatched by tool category and then key, either to project operations or to openers for other
' modules and dialogs. Tile state changes are paired: before a tile leaves state 1, the matching
' invoice grid's buffered layout is saved. After a change, the first tile in state 1, checked in
' A, AB, R order, has its grid's layout applied, and all sizing modes are rechecked. Each handler
' catches exceptions and shows the message text instead of letting them escape.
Partial Public Class FListe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No explicit values are given, so members number from 0 for Artikel up to 7 for
    ''' Faktura_Einzelliste in declared order; reordering them changes any stored or compared
    ''' Integer.
    ''' </summary>
    Public Enum reloadType As Integer
        Artikel
        Adressen
        Faktura
        Elmelia
        Zahlungsverkehr
        Stamm
        Faktura_ohne_Projekte
        Faktura_Einzelliste
    End Enum
    ''' <summary>
    ''' Both address combinations are created with the instance, so they are not Nothing unless
    ''' reassigned; isProjectContact starts False.
    ''' </summary>
    Class ProjectRowContactData
        Public Customer As New priveVio.sdsAdressen.AdressCombination
        Public ProjectContact As New priveVio.sdsAdressen.AdressCombination
        Public isProjectContact As Boolean = False
    End Class
    ''' <summary>
    ''' Keys are tested one after another, and most branches exit early. The Test, showProjects,
    ''' TXT, dlgLetterTXT and resetSort branches fall through to the remaining checks.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles _
        UltraToolbarsManager1.ToolClick
        Try
            ' This category check runs before any key check. A tool in the projectOperation
            ' category always goes to ProjectDoOperation, even if its key is "Beenden".
            If e.Tool.SharedProps.Category = "projectOperation" Then
                ProjectDoOperation(e.Tool.Key)
                Exit Sub

            End If
            If e.Tool.Key.ToString = "Beenden" Then
                Me.Close()
                Exit Sub
            End If

            If e.Tool.Key = "Test" Then
                Test()
            End If

            If e.Tool.Key = "showProjects" Then
                ' The cast requires a StateButtonTool; any other tool type with this key raises
                ' InvalidCastException, which the Catch below reports.
                Dim tempTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)

                ' Copies the toolbar button's checked state onto the project check editor so the
                ' two stay in step.
                Me.UltraCheckProjects.Checked = tempTool.Checked

            End If

            If e.Tool.Key = "Adressen" Then
                Stg.openForm(typProgrammModul.Adressen)
                Exit Sub
            End If

            If e.Tool.Key = "Artikel" Then
                Stg.openForm(typProgrammModul.Artikelverwaltung)
                Exit Sub
            End If
            If e.Tool.Key = "Mailing" Then
                Stg.openForm(typProgrammModul.EMail)
                Exit Sub
            End If
            If e.Tool.Key = "MailMerge" Then
                Dim mergeForm As New frmMailMerge
                mergeForm.Show()
                Exit Sub
            End If
            If e.Tool.Key = "Kasse" Then
                Stg.openForm(typProgrammModul.Kasse)
                Exit Sub
            End If
            If e.Tool.Key = "MW" Then
                Stg.openForm(typProgrammModul.Mahnwesen)
                Exit Sub
            End If
            If e.Tool.Key = "ZV" Then
                Stg.openForm(typProgrammModul.Zahlungsverkehr)
                Exit Sub
            End If
            If e.Tool.Key = "Listen" Then
                Stg.openForm(typProgrammModul.Statistik)
                Exit Sub
            End If
            If e.Tool.Key = "OPL" Then
                Stg.openForm(typProgrammModul.StatistikeOPL)
                Exit Sub
            End If
            If e.Tool.Key = "RAB" Then
                Stg.openForm(typProgrammModul.StatistikRAB)
                Exit Sub
            End If
            If e.Tool.Key = "calculator" Then
                Stg.openForm(typProgrammModul.Rechner)
                Exit Sub
            End If
            If e.Tool.Key = "TXT" Then
                TextDocumentNew()

            End If
            If e.Tool.Key = "dlgLetterTXT" Then
                LetterNew()
            End If




            ' The MDI host is initialised and shown before the Preisinfo child is parented to it.
            ' The ribbon is activated only after the child is visible.
            If e.Tool.Key = "PI" Then
                InitilizeFMDI()
                frmFMDI.Show()
                Dim frm As New FChild(typFaktura.Preisinfo, "Preisinfo", Nothing)
                frm.MdiParent = frmFMDI
                frm.Show()
                frm.activateRibbon()
                Exit Sub
            End If
            ' ShowDialog(Me) makes these dialogs modal and owned by this form, blocking the
            ' handler until they close; MailMerge and Druckvorlagen use Show and stay modeless.
            If e.Tool.Key = "Einstellungen" Then
                Dim frm As New dlgEinstellungen(typEinstellungen.Allgemein)
                frm.ShowDialog(Me)
                Exit Sub
            End If
            If e.Tool.Key = "Stammdaten" Then
                Dim frm As New frmStamm(typStamm.Anrede)
                frm.ShowDialog(Me)
                Exit Sub
            End If
            If e.Tool.Key = "confDB" Then
                EditDatabaseConnection()
                Exit Sub
            End If

            If e.Tool.Key = "backupMSSQL" Then
                Dim frmSystem As New dlgSystem(dlgSystem.typInf.SicherungMsSQL)
                frmSystem.ShowDialog(Me)
                Exit Sub
            End If

            If e.Tool.Key = "confID" Then
                Dim frm As New dlgConfID
                frm.ShowDialog(Me)
                Exit Sub

            End If

            If e.Tool.Key = "Druckvorlagen" Then
                Dim frm As New frmDruckvorlagen
                frm.Show()
                Exit Sub
            End If

            If e.Tool.Key = "confSN" Then
                MyStartOperations.showActivation(String.Empty)
                Exit Sub
            End If

            If e.Tool.Key = "Aktualisieren" Then
                RefreshInvoiceData()
                Exit Sub
            End If

            ' Sorting is reset on all three invoice grids before InvoiceDataConnect runs, so the
            ' reconnect sees no sort on any grid.
            If e.Tool.Key = "resetSort" Then
                Me.SdsInvoiceGridR.resetSort()
                Me.SdsInvoiceGridAB.resetSort()
                Me.SdsInvoiceGridA.resetSort()
                InvoiceDataConnect()
            End If

        Catch ex As Exception
            ' Restores the default cursor so a failing branch does not leave a changed cursor
            ' showing behind the message.
            Windows.Forms.Cursor.Current = Cursors.Default
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub UltraTilePanel1_TileStateChanged(sender As Object, e As Infragistics.Win.Misc.TileStateChangedEventArgs) Handles _
        UltraTilePanel1.TileStateChanged
        Try

            ' Only the first tile found in state 1 has its grid layout applied. If A and R were
            ' both in that state, only grid A would be restored.
            If Me.UltraTileA.State = CType(1, Infragistics.Win.Misc.TileState) Then
                Me.SdsInvoiceGridA.ExexcuteMainGridBufferLayout()

            ElseIf Me.UltraTileAB.State = CType(1, Infragistics.Win.Misc.TileState) Then
                Me.SdsInvoiceGridAB.ExexcuteMainGridBufferLayout()
            ElseIf Me.UltraTileR.State = CType(1, Infragistics.Win.Misc.TileState) Then
                Me.SdsInvoiceGridR.ExexcuteMainGridBufferLayout()
            End If

            ' These run after any tile change, whichever tile moved, and include the archive view.
            Me.SdsInvoiceGridA.checkSizingMode()
            Me.SdsInvoiceGridAB.checkSizingMode()
            Me.SdsInvoiceGridR.checkSizingMode()
            checkSizingModeArchiv()

        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    Private Sub UltraTilePanel1_TileStateChanging(sender As Object, e As Infragistics.Win.Misc.TileStateChangingEventArgs) Handles _
        UltraTilePanel1.TileStateChanging
        Try
            ' This event fires before the change, so e.Tile.State is still the old state. A tile
            ' leaving state 1 saves the layout that TileStateChanged reapplies when the tile
            ' returns.
            If e.Tile.State = CType(1, Infragistics.Win.Misc.TileState) Then
                If e.Tile Is Me.UltraTileR Then
                    Me.SdsInvoiceGridR.SaveMainGridBufferLayout()
                ElseIf e.Tile Is Me.UltraTileAB Then
                    Me.SdsInvoiceGridAB.SaveMainGridBufferLayout()
                ElseIf e.Tile Is Me.UltraTileA Then
                    Me.SdsInvoiceGridA.SaveMainGridBufferLayout()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraNumericEditor1_ValueChanged(sender As Object, e As EventArgs) Handles _
        UltraNumericEditor1.ValueChanged
        Try
            With Me.UltraCheckProjects
                ' Each value change advances the project button's style in a cycle: 23 becomes 17,
                ' 17 becomes 20, and 20 or any other style becomes 23.
                If .ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle) Then
                    .ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
                ElseIf .ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle) Then
                    .ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
                Else
                    .ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
                End If
            End With
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
