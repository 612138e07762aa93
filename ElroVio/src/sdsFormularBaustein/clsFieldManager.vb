' Fills and clears phone-list placeholders in a TX Text Control document for one address
' combination. Both public methods walk the body's text fields first and then the text fields of
' each header and footer, acting only on fields whose name contains the text of
' typFormularBaustein.Phonelist. getPhoneList turns a field name into a connection-type filter
' plus an optional comment column and passes the SQL fragment to getPhoneString or
' getPhoneFaxString. Those two query the contact and, if set, its contact person, and join the
' numbers line by line. Errors are shown via Stg.sdsMessage, and the builders return marker
' strings instead of throwing.
Namespace sdsFormularBaustein
Public Class clsFieldManager
    ''' <summary>
    ''' The list text is built only once, from the name of the first matching field, and that same
    ''' text is written into every later matching field. For example, a body field "PhonelistP"
    ''' followed by a header field "PhonelistFB" gives both fields the P list without comments.
    ''' </summary>
    Sub fillContactFileds(ByVal TC As TXTextControl.TextControl, ByVal Contact As priveVio.sdsAdressen.AdressCombination)

        Try
            Dim tf As TXTextControl.TextField
            Dim first As Boolean
            Dim stgString As String = ""
            ' The flag is shared by the body loop and the header/footer loop, so a body match also
            ' decides the text for header and footer fields.
            first = False
            'Feldliste durchgehen
            If Not IsNothing(TC.TextFields) Then
                For Each tf In TC.TextFields
                    If tf.Name.Contains(typFormularBaustein.Phonelist.ToString) Then


                        If Not first Then


                            stgString = getPhoneList(Contact, tf.Name)
                            first = True
                        End If
                        tf.Text = stgString
                    End If

                Next
            End If
            'Kopf/Fußzeilen
            Dim hf As TXTextControl.HeaderFooter

            'Kopfzeilenfelder
            If Not IsNothing(TC.HeadersAndFooters) Then
                For Each hf In TC.HeadersAndFooters
                    If Not IsNothing(hf.TextFields) Then
                        For Each tf In hf.TextFields
                            If tf.Name.Contains(typFormularBaustein.Phonelist.ToString) Then
                                If Not first Then
                                    stgString = getPhoneList(Contact, tf.Name)
                                    first = True

                                End If
                                tf.Text = stgString
                            End If
                        Next

                    End If
                Next

            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularbaustein-Manager")

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name match and the same body-then-header/footer order as fillContactFileds,
    ''' but only blanks the fields and reads no data.
    ''' </summary>
    Sub clearContactFileds(ByVal TC As TXTextControl.TextControl)

        Try
            Dim tf As TXTextControl.TextField

            'Felder löschen
            If Not IsNothing(TC.TextFields) Then
                For Each tf In TC.TextFields
                    If tf.Name.Contains(typFormularBaustein.Phonelist.ToString) Then
                        tf.Text = ""
                    End If

                Next
            End If
            'Kopf/Fußzeilen
            Dim hf As TXTextControl.HeaderFooter

            'Kopfzeilenfelder löschen
            If Not IsNothing(TC.HeadersAndFooters) Then
                For Each hf In TC.HeadersAndFooters
                    If Not IsNothing(hf.TextFields) Then
                        For Each tf In hf.TextFields
                            If tf.Name.Contains(typFormularBaustein.Phonelist.ToString) Then
                                tf.Text = ""
                            End If
                        Next

                    End If
                Next

            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularbaustein-Manager")

        End Try
    End Sub
    ''' <summary>
    ''' Derives the query from the field name. A name ending in "B" adds the Bezeichnung column.
    ''' After "Phonelist" is removed, the first letter found in the order P, F, X, M picks the Typ
    ''' filter. For example, "PhonelistFB" turns on comments, leaves "FB", has no P, and so matches
    ''' F, giving Typ&lt;3 through getPhoneFaxString.
    ''' </summary>
    Private Function getPhoneList(ByVal e As priveVio.sdsAdressen.AdressCombination, ByVal ListKey As String) As String
        Try
            Dim Result As String = ""
            Dim stgSQL As String = ""
            Dim Comment As Boolean
            ' The "B" check runs on the full name before "Phonelist" is removed, so it tests the
            ' last character of the original field name.
            Comment = ListKey.EndsWith("B")
            If Comment Then
                stgSQL = "select Typ, Nummer, Bezeichnung from Verbindungen where "
            Else
                stgSQL = "select Typ, Nummer from Verbindungen where "
            End If
            ' The removal is needed because "Phonelist" itself contains a capital P; without it
            ' every field would land in the P branch.
            ListKey = ListKey.Replace("Phonelist", "")

            'Telefonliste

            If ListKey.Contains("P") Then
                ' The P and X branches use getPhoneString, which never marks fax rows; the F, M
                ' and fallback branches use getPhoneFaxString.
                stgSQL &= " Typ<2 "
                Result = getPhoneString(e, stgSQL, Comment)

                'FAX Liste
            ElseIf ListKey.Contains("F") Then
                stgSQL &= " Typ<3 "
                Result = getPhoneFaxString(e, stgSQL, Comment)

                'eventuell: Mobil-Liste

            ElseIf ListKey.Contains("X") Then
                stgSQL &= " Typ=2 "
                Result = getPhoneString(e, stgSQL, Comment)


            ElseIf ListKey.Contains("M") Then
                stgSQL &= " Typ<4 "
                Result = getPhoneFaxString(e, stgSQL, Comment)


            Else
                ' The always-true condition keeps the WHERE clause valid so the builders can
                ' append "and KID=..." unchanged.
                stgSQL &= " 1=1 "
                Result = getPhoneFaxString(e, stgSQL, Comment)
            End If

            Return Result
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularbaustein Telefonliste")
            ' This marker string is written into the document field as its visible text.
            Return "-Fehler-"

        End Try
    End Function
    ''' <summary>
    ''' Loads the contact's rows into table "Kontakt" and joins their numbers with line breaks. If
    ''' AnsprechpartnerID is positive, it loads that person's rows into table "AP" and appends them
    ''' under a line holding the person's name and a colon.
    ''' </summary>
    Private Function getPhoneString(ByVal e As priveVio.sdsAdressen.AdressCombination, ByVal PhoneSQL As String, ByVal Comment As Boolean) As String
        Try
            Dim DT As New clsDataOperator
            Dim stgResult As String = ""

            'Kontakt
            DT.loadDaten("Kontakt", PhoneSQL & "and KID=" & e.ID.ToString, False)

            Dim table As System.Data.DataTable = DT.DataSet1.Tables("Kontakt")
            If table.Rows.Count > 0 Then
                For i = 0 To table.Rows.Count - 1
                    If i > 0 Then
                        stgResult &= vbNewLine
                    End If
                    If Comment Then
                        ' Trim runs on the whole accumulated text, so an empty Bezeichnung leaves
                        ' no trailing space: "0711 123" plus "" gives "0711 123" rather than "0711
                        ' 123 ".
                        stgResult = Trim(stgResult & table.Rows(i).Item("Nummer").ToString & " " & table.Rows(i).Item("Bezeichnung").ToString)
                    Else
                        stgResult &= table.Rows(i).Item("Nummer").ToString
                    End If

                Next

            End If
            table = Nothing
            'Ansprechpartner

            If e.AnsprechpartnerID > 0 Then
                DT.loadDaten("AP", PhoneSQL & "and KID=" & e.AnsprechpartnerID.ToString, False)

                Dim tAP As System.Data.DataTable = DT.DataSet1.Tables("AP")

                If tAP.Rows.Count > 0 Then
                    ' clsKontakt is built from the contact person's ID only to read Vorname and
                    ' Nachname for the heading.
                    Dim AP As New clsKontakt(e.AnsprechpartnerID)

                    stgResult &= vbNewLine & Trim(AP.Vorname & " " & AP.Nachname) & ":" & vbNewLine
                    For i = 0 To tAP.Rows.Count - 1
                        If i > 0 Then
                            stgResult &= vbNewLine
                        End If
                        If Comment Then
                            stgResult = Trim(stgResult & tAP.Rows(i).Item("Nummer").ToString & " " & tAP.Rows(i).Item("Bezeichnung").ToString)
                        Else
                            stgResult &= tAP.Rows(i).Item("Nummer").ToString
                        End If

                    Next

                End If

                tAP = Nothing

            End If
            Return stgResult
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularbaustein Telefonliste")
            ' Both builders return the same marker, so the field text alone does not show which
            ' one failed.
            Return "-Fehler P-"

        End Try
    End Function
    ''' <summary>
    ''' Works like getPhoneString, except that rows whose Typ equals Adressen.typVerbindung.FAX get
    ''' " Fax" after the number and before any comment, e.g. "123 Fax Büro".
    ''' </summary>
    Private Function getPhoneFaxString(ByVal e As priveVio.sdsAdressen.AdressCombination, ByVal PhoneSQL As String, ByVal Comment As Boolean) As String
        Try
            Dim DT As New clsDataOperator
            Dim stgResult As String = ""

            'Kontakt
            DT.loadDaten("Kontakt", PhoneSQL & "and KID=" & e.ID.ToString, False)

            Dim table As System.Data.DataTable = DT.DataSet1.Tables("Kontakt")
            If table.Rows.Count > 0 Then
                For i = 0 To table.Rows.Count - 1
                    If i > 0 Then
                        stgResult &= vbNewLine
                    End If

                    Dim FaxLine As String = ""

                    If table.Rows(i).Item("Typ") = Adressen.typVerbindung.FAX Then
                        FaxLine = " Fax"
                    End If

                    If Comment Then
                        stgResult = Trim(stgResult & table.Rows(i).Item("Nummer").ToString & FaxLine & " " & table.Rows(i).Item("Bezeichnung").ToString)
                    Else
                        stgResult &= table.Rows(i).Item("Nummer").ToString & FaxLine
                    End If


                Next

            End If
            table = Nothing
            'Ansprechpartner

            If e.AnsprechpartnerID > 0 Then
                ' The contact-person query reuses the same filter fragment, so the same Typ
                ' restriction applies to the person's numbers.
                DT.loadDaten("AP", PhoneSQL & "and KID=" & e.AnsprechpartnerID.ToString, False)

                Dim tAP As System.Data.DataTable = DT.DataSet1.Tables("AP")

                If tAP.Rows.Count > 0 Then
                    Dim AP As New clsKontakt(e.AnsprechpartnerID)

                    stgResult &= vbNewLine & Trim(AP.Vorname & " " & AP.Nachname) & ":" & vbNewLine
                    For i = 0 To tAP.Rows.Count - 1
                        If i > 0 Then
                            stgResult &= vbNewLine
                        End If
                        Dim FaxLine As String = ""

                        If tAP.Rows(i).Item("Typ") = Adressen.typVerbindung.FAX Then
                            FaxLine = " Fax"
                        End If
                        If Comment Then
                            stgResult = Trim(stgResult & tAP.Rows(i).Item("Nummer").ToString & FaxLine & " " & tAP.Rows(i).Item("Bezeichnung").ToString)
                        Else
                            stgResult &= tAP.Rows(i).Item("Nummer").ToString & FaxLine
                        End If

                    Next

                End If

                tAP = Nothing

            End If
            Return stgResult
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularbaustein Telefonliste")
            Return "-Fehler P-"

        End Try
    End Function

End Class
End Namespace
