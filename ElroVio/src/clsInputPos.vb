' Works out where clipboard rows of a given level can be pasted into a hierarchical UltraGrid
' whose band keys contain "Position", "Artikel" or "ZuAb". The constructor takes the active row,
' or else the first row, and moves ActiveRow to the row the paste follows. It sets Num to that
' row's "Nr" plus one and parentID from a "PID" or "AID" cell, and countNr shifts the following
' siblings by iCount to make room. The caller reads Einfügbar, strMeldung, Num and parentID once
' the constructor returns.
Imports Infragistics.Win.UltraWinGrid
Public Class clsInputPos
    Private CEinfügbar As Boolean = True
    Private CstrMeldung As String = ""
    Private CNum As Integer = 0
    Private CparentID As Integer = 0

    Sub New(ByVal strEbene As String, ByVal UGrid As UltraGrid, ByVal iCount As Integer)
        Dim SelectedRow As UltraGridRow

        Try
            SelectedRow = Nothing
            ' An iCount of 0 only blocks the paste; positioning still runs, and countNr then adds
            ' 0 to every following number.
            If iCount = 0 Then
                Einfügbar = False
            End If
            strMeldung = "Keine Zeilen in der Zwischenablage."

            ' SelectedRow stays Nothing only for an empty grid, which the level branches check
            ' through Rows.Count before using it.
            If UGrid.ActiveRow Is Nothing Then
                If UGrid.Rows.Count > 0 Then
                    SelectedRow = UGrid.GetRow(ChildRow.First)
                End If
            Else
                SelectedRow = UGrid.ActiveRow
            End If
            If strEbene = "Position" Then
                ' Fewer than three bands blocks the paste, but ActiveRow and the numbering are
                ' still adjusted below.
                If UGrid.DisplayLayout.Bands.Count < 3 Then
                    Einfügbar = False
                    strMeldung = "Dieser Beleg enthält keine Gliederung für Zwischensummen. Die kopierten Daten können daher nicht eingefügt werden."
                End If
                If Not SelectedRow Is Nothing Then
                    ' A ZuAb row sits two bands below its Position and an Artikel row one band
                    ' below, so both walks end on the Position row.
                    If InStr(SelectedRow.Band.Key, "ZuAb") > 0 Then
                        UGrid.ActiveRow = SelectedRow.ParentRow.ParentRow
                    ElseIf InStr(SelectedRow.Band.Key, "Artikel") > 0 Then
                        UGrid.ActiveRow = SelectedRow.ParentRow
                    Else
                        UGrid.ActiveRow = SelectedRow
                    End If
                    ' Example: the anchor Position has Nr 3 and iCount is 2, so Num is 4 and the
                    ' later positions 4 and 5 become 6 and 7.
                    Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                    countNr(UGrid.ActiveRow, iCount)
                Else
                    Num = 1
                End If
            ElseIf strEbene = "Artikel" Then
                If UGrid.DisplayLayout.Bands.Count = 3 And UGrid.Rows.Count = 0 Then
                    Einfügbar = False
                    strMeldung = "Bitte legen Sie zuerst ein Kapitel an, bevor Sie die Artikelpositionen hinzufügen."
                Else
                    ' With other band layouts an empty grid gives Num 1 and leaves parentID at 0.
                    If UGrid.Rows.Count = 0 Then
                        Num = 1
                    Else
                        If InStr(SelectedRow.Band.Key, "ZuAb") > 0 Then
                            UGrid.ActiveRow = SelectedRow.ParentRow
                            Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                            countNr(UGrid.ActiveRow, iCount)
                            parentID = SelectedRow.Cells("PID").Value
                        ElseIf InStr(SelectedRow.Band.Key, "Position") > 0 Then
                            parentID = SelectedRow.Cells("PID").Value
                            ' The anchor is the last Artikel child, so countNr finds no later
                            ' sibling and the paste is appended.
                            If SelectedRow.HasChild Then
                                UGrid.ActiveRow = SelectedRow.GetChild(ChildRow.Last)
                                Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                                countNr(UGrid.ActiveRow, iCount)
                            Else
                                ' A Position without articles starts at Nr 1 and has no rows to
                                ' renumber.
                                Num = 1
                            End If
                        Else
                            UGrid.ActiveRow = SelectedRow
                            Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                            parentID = SelectedRow.Cells("PID").Value
                            countNr(UGrid.ActiveRow, iCount)
                        End If
                    End If
                End If
            Else
                If UGrid.Rows.Count = 0 Then
                    Einfügbar = False
                    strMeldung = "Bitte legen Sie zuerst eine Artikelposition an, bevor Sie die Zuschläge / Rabatte einfügen."
                ElseIf InStr(SelectedRow.Band.Key, "Position") > 0 Then
                    ' The target article is the Position's first Artikel child. No renumbering
                    ' follows, since the paste goes after its last ZuAb row.
                    If SelectedRow.HasChild Then
                        UGrid.ActiveRow = SelectedRow.GetChild(ChildRow.First)
                        parentID = UGrid.ActiveRow.Cells("AID").Value
                        If SelectedRow.GetChild(ChildRow.First).HasChild Then
                            UGrid.ActiveRow = SelectedRow.GetChild(ChildRow.First).GetChild(ChildRow.Last)
                            Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                        Else
                            Num = 1
                        End If
                    Else
                        strMeldung = "Bitte legen Sie zuerst eine Artikelposition an, bevor Sie die Zuschläge / Rabatte einfügen."
                        Einfügbar = False
                    End If
                ElseIf InStr(SelectedRow.Band.Key, "Artikel") > 0 Then
                    ' parentID is the selected article's own AID, so pasted rows become its
                    ' children after any existing ZuAb rows.
                    parentID = SelectedRow.Cells("AID").Value
                    If SelectedRow.HasChild Then
                        UGrid.ActiveRow = SelectedRow.GetChild(ChildRow.Last)
                        Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                    Else
                        UGrid.ActiveRow = SelectedRow
                        Num = 1
                    End If
                Else
                    ' A selected ZuAb row takes the parent from its own "AID" cell, and only this
                    ' ZuAb path shifts the later siblings.
                    parentID = SelectedRow.Cells("AID").Value
                    UGrid.ActiveRow = SelectedRow
                    Num = UGrid.ActiveRow.Cells("Nr").Value + 1
                    countNr(UGrid.ActiveRow, iCount)
                End If
            End If
        Catch ex As Exception
            ' On an exception Einfügbar is set to False, and the error becomes the message the
            ' caller shows.
            Einfügbar = False
            strMeldung = ex.Message
        End Try
    End Sub
    Public Property Einfügbar() As Boolean
        Get
            Return CEinfügbar
        End Get
        Set(ByVal value As Boolean)
            CEinfügbar = value
        End Set
    End Property
    Public Property Num() As Integer
        Get
            Return CNum
        End Get ' Property Value
        Set(ByVal value As Integer)
            CNum = value
        End Set  ' Property Value
    End Property
    Public Property parentID() As Integer
        Get
            Return CparentID
        End Get ' Property Value
        Set(ByVal value As Integer)
            CparentID = value
        End Set  ' Property Value
    End Property
    Public Property strMeldung() As String
        Get
            Return CstrMeldung
        End Get ' Property Value
        Set(ByVal value As String)
            CstrMeldung = value
        End Set  ' Property Value
    End Property
    ''' <summary>
    ''' Only the siblings after rw change, never rw itself. Example: siblings numbered 1 to 4, rw at
    ''' Nr 2 and iCount 2 turn 3 and 4 into 5 and 6, leaving 3 and 4 free.
    ''' </summary>
    Public Sub countNr(ByVal rw As UltraGridRow, ByVal iCount As Integer)
        Try
            While rw.HasNextSibling
                rw = rw.GetSibling(SiblingRow.Next)
                rw.Cells("Nr").Value = rw.Cells("Nr").Value + iCount
                ' Each row is written back as it is changed, so rows shifted before a failure keep
                ' their new numbers.
                rw.Update()
            End While

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einfügeposition (Reihenfolge anpassen)")
        End Try
    End Sub
   
End Class
