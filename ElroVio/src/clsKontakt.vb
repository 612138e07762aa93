''' <summary>
''' Wraps a single row of the shared address table held by Stg.cdFaktura and exposes its columns as
''' typed properties, together with the contact's bank rows and the steps to create, save and delete
''' the contact. A contact gets its row in one of two ways: the constructor looks up an existing row
''' by KLID, or InitializeNewFirma, InitializeNewPerson or getRowKontakt creates a new detached row.
''' Property setters write straight into that row, and the change reaches the database only when
''' speichern calls Stg.cdFaktura.speichernAdressen. Bank rows live in a separate clsDataOperator
''' that is created on the first read of ViewBanken and saved only by speichernBank. Every member
''' catches its own exceptions and then returns a fallback value or does nothing; most of them also
''' show the exception message.
''' </summary>
Public Class clsKontakt
    ''' <summary>
    ''' Holds the bank data store for this contact. It stays Nothing until ViewBanken is first read,
    ''' and while it is Nothing, speichernBank returns False without saving.
    ''' </summary>
    Private cdBank As clsDataOperator = Nothing
    ''' <summary>
    ''' The row that every property reads and writes. It is Nothing when no KLID above 0 was given
    ''' or no row matched; in that case getters return empty fallbacks and setters silently do
    ''' nothing.
    ''' </summary>
    Private rw As DataRow = Nothing
    ''' <summary>
    ''' A KLID of 0 or less loads nothing, so rw stays Nothing until an Initialize method or
    ''' getRowKontakt supplies a row. When several rows match, only the first one is used.
    ''' </summary>
    Public Sub New(Optional KLID As Int64 = 0)
        Try
            If KLID > 0 Then
                Dim rows As DataRow() = Stg.cdFaktura.Contacts.GetFromID(KLID, True)
                If rows.Length > 0 Then rw = rows(0)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 when there is no row, when KLID is DBNull, or when reading fails. speichern relies
    ''' on this 0 to recognise a row that has not yet been added to the address table.
    ''' </summary>
    Public ReadOnly Property ID() As Int64
        Get
            Try
                If Not IsNothing(rw) Then
                    If rw.IsNull("KLID") Then
                        Return 0
                    Else
                        Return rw.Item("KLID")
                    End If
                Else
                    Return 0
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' The first read loads the bank rows whose KID equals the current ID and adds a computed
    ''' column; later reads reuse that same cached table. Unsaved bank edits therefore survive
    ''' repeated reads, but the rows are never reloaded if ID changes afterwards. Each call returns
    ''' a new DataView over the one shared table, and an error returns Nothing.
    ''' </summary>
    Public ReadOnly Property ViewBanken() As DataView
        Get
            Try
                If IsNothing(cdBank) Then
                    cdBank = New clsDataOperator()
                    ' When the contact is new and ID is 0, the query runs with KID=0 and loads
                    ' whatever rows carry that key.
                    cdBank.loadDaten("vzbank", "select * from vzbank where KID=" & Me.ID.ToString, False)
                    With cdBank.DataSet1.Tables("vzbank")
                        ' Example: Bemerkungen 'Privat' and Bank 'Hausbank' give 'Privat:
                        ' Hausbank'. A null or empty Bemerkungen gives just 'Hausbank'.
                        .Columns.Add("Bezeichnung", GetType(String), "iif(isnull(Bemerkungen,'')='', Bank, Bemerkungen + ': ' + Bank)")
                    End With
                End If
                Return New DataView(cdBank.DataSet1.Tables("vzbank"))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Reads the AnrID column through getRowVal. A failed read returns 0 silently, without a
    ''' message.
    ''' </summary>
    Public Property AnredeID() As Int64
        Get
            Try
                If Not IsNothing(rw) Then
                    Return getRowVal(rw, "AnrID")
                Else
                    Return 0
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Int64)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("AnrID") = value
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The flag is stored as -1 for true and 0 for false, and the getter treats any nonzero value
    ''' as true.
    ''' </summary>
    Public Property istFirma() As Boolean
        Get
            Try
                If Not IsNothing(rw) Then
                    Return (getRowVal(rw, "KzFirma") <> 0)
                Else
                    ' Integer 0 converts to False here.
                    Return 0
                End If

            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If Not IsNothing(rw) Then
                    If value Then
                        rw.Item("KzFirma") = -1
                    Else
                        rw.Item("KzFirma") = 0
                    End If
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' ToString turns a DBNull column into an empty string. On an exception the getter returns the
    ''' text "-Fehler-" instead of throwing.
    ''' </summary>
    Public Property Firma() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Firma").ToString
                Else
                    Return String.Empty
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Firma") = value
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Firma, applied to the Zusatz column.
    ''' </summary>
    Public Property Zusatz() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Zusatz").ToString
                Else
                    Return String.Empty
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Zusatz") = value
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns the raw column value, including DBNull, unlike the string properties. It returns
    ''' DBNull when there is no row and Nothing after an error.
    ''' </summary>
    Public ReadOnly Property FirmaValue() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Firma")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Raw value of Zusatz: DBNull when there is no row, Nothing on error.
    ''' </summary>
    Public ReadOnly Property ZusatzValue() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Zusatz")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Raw value of Titel, with the same fallbacks as FirmaValue.
    ''' </summary>
    Public ReadOnly Property TitelValue() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Titel")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Raw value of Vorname, with the same fallbacks as FirmaValue.
    ''' </summary>
    Public ReadOnly Property VornameValue() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Vorname")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Raw value of Land, with the same fallbacks as FirmaValue.
    ''' </summary>
    Public ReadOnly Property LandValue() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("Land")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Reads the column through get_DataRow_Text. It returns "" when there is no row and "-Fehler-"
    ''' on error; the following text properties share this pattern.
    ''' </summary>
    Public Property Titel() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Titel")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Titel") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same text pattern as Titel, for the Nachname column.
    ''' </summary>
    Public Property Nachname() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Nachname")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Nachname") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same text pattern as Titel, for the Vorname column.
    ''' </summary>
    Public Property Vorname() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Vorname")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Vorname") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same text pattern as Titel, for the Strasse column.
    ''' </summary>
    Public Property Strasse() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Strasse")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Strasse") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same text pattern as Titel, for the PLZ column.
    ''' </summary>
    Public Property PLZ() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "PLZ")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("PLZ") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same text pattern as Titel, for the Ort column.
    ''' </summary>
    Public Property Ort() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Ort")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Ort") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Returns DBNull for a null column and the stored value otherwise. When there is no row at all
    ''' it returns an empty string rather than DBNull, so callers must handle both forms.
    ''' </summary>
    Public Property Geburtstag() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    If (rw.IsNull("Geburtstag")) Then Return DBNull.Value
                    Return rw.Item("Geburtstag")
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                If Not IsNothing(rw) Then
                    ' The value is stored as passed, so assigning DBNull.Value clears the date.
                    rw.Item("Geburtstag") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the raw kStatus value, or DBNull when there is no row or the read fails.
    ''' </summary>
    Public Property ContactStatus() As Object
        Get
            Try
                If Not IsNothing(rw) Then
                    Return rw.Item("kStatus")
                Else
                    Return DBNull.Value
                End If
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                If Not IsNothing(rw) Then
                    ' Anything IsNumeric rejects stores DBNull. For example, "3" is stored as
                    ' given, while "", Nothing or "abc" clear the status.
                    If IsNumeric(value) Then
                        rw.Item("kStatus") = value
                    Else
                        rw.Item("kStatus") = DBNull.Value
                    End If
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Maps to the Bemerkung column, not to a column named Comment.
    ''' </summary>
    Public Property Comment() As String
        Get
            Try
                If Not IsNothing(rw) Then
                    Return get_DataRow_Text(rw, "Bemerkung")
                Else
                    Return String.Empty
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Not IsNothing(rw) Then
                    rw.Item("Bemerkung") = value
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Looks up the status record for kStatus. It returns a fresh default ContactStatusArgs when
    ''' there is no row or the status is null, and returns Nothing only when an exception occurs.
    ''' </summary>
    Public Function GetStatus() As clsFakturaBaseData.ContactStatusData.ContactStatusArgs
        Try
            If Not IsNothing(rw) Then
                If Not rw.IsNull("kStatus") Then
                    Return Stg.cdFaktura.ContactStatus.GetStatus(rw.Item("kStatus"))
                End If
            End If
            Return New clsFakturaBaseData.ContactStatusData.ContactStatusArgs
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overwrites each listed column with a fixed or configured default, whatever it held before.
    ''' The exception is ErstDat, which is only set when null so that an existing creation date is
    ''' kept. The flags KzAktiv and KzR use -1 for true, the same convention as KzFirma.
    ''' </summary>
    Public Sub setDeafultValues()
        Try
            If Not IsNothing(rw) Then
                rw.Item("ZuAb") = 0
                rw.Item("PG") = 1
                rw.Item("MS") = CFG.Globale.kontaktDefaultMahnverfahren
                rw.Item("ZZID") = CFG.Globale.kontaktDefaultZahlungsZiel
                rw.Item("KatA") = CFG.Globale.kontaktDefaultKategorie
                rw.Item("KzAktiv") = -1
                rw.Item("KNR") = 0
                rw.Item("LFNr") = 0
                rw.Item("KzR") = -1
                rw.Item("Debitor") = 0
                rw.Item("Kreditor") = 0
                If rw.IsNull("ErstDat") Then
                    rw.Item("ErstDat") = Today
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten Standardeinstellungen")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new detached row only when none exists yet, and applies no defaults to it. The row
    ''' is not part of the table until speichern adds it.
    ''' </summary>
    Public Function getRowKontakt() As DataRow
        Try
            If IsNothing(rw) Then rw = Stg.cdFaktura.Table_Adressen("Bezeichnung").NewRow
            Return rw
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Replaces any current row with a fresh detached row and then applies the defaults. This order
    ''' matters because setDeafultValues and the istFirma setter do nothing while rw is Nothing. A
    ''' previously held row is left unchanged in the table.
    ''' </summary>
    Public Sub InitializeNewFirma()
        Try
            rw = Stg.cdFaktura.Table_Adressen("Bezeichnung").NewRow()
            setDeafultValues()
            istFirma = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
        End Try
    End Sub
    ''' <summary>
    ''' Same as InitializeNewFirma, except that it marks the contact as a person with KzFirma 0.
    ''' </summary>
    Public Sub InitializeNewPerson()
        Try
            rw = Stg.cdFaktura.Table_Adressen("Bezeichnung").NewRow()
            setDeafultValues()
            istFirma = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
        End Try
    End Sub
    ''' <summary>
    ''' When no bank data has been loaded, execution leaves the Try without a Return, so the
    ''' function yields False.
    ''' </summary>
    Public Function speichernBank() As Boolean
        Try
            If Not IsNothing(cdBank) Then
                Return cdBank.speichern("vzbank")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the contact's KLID after a successful save, or 0 when saving fails or an exception
    ''' occurs.
    ''' </summary>
    Public Function speichern() As Int64
        Try
            ' An ID of 0 marks a row that is not yet in the address table, so it is added once
            ' before saving. Once the save has given the row a KLID, later calls skip the Add.
            If Me.ID = 0 Then
                Stg.cdFaktura.Table_Adressen("Bezeichnung").Rows.Add(rw)
            End If
            If Stg.cdFaktura.speichernAdressen Then
                Return rw("KLID")
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktdaten speichern")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Asks for confirmation, using the Bezeichnung column in the question. It returns True only
    ''' after the address row has been deleted and saved and the related data has been removed. If
    ''' rw is Nothing, building the message throws and the function returns False.
    ''' </summary>
    Public Function löschen() As Boolean
        Try
            Dim msg As String = "Wollen Sie " & rw.Item("Bezeichnung") & " wirklich endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden. Falls der Kontakt im Programm bereits verwendet wurde, empfehlen wir dringend, den Konatkt lediglich zu deaktivieren und nicht komplett zu löschen!"
            If Stg.sdsMessage(msg, MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.OK Then
                ' The ID is captured before Delete because a deleted row can no longer be read.
                ' After Delete, the ID getter would hit an exception and return 0.
                Dim id As Int64 = Me.ID
                rw.Delete()
                ' Related bank rows, connection rows and vz contacts are removed only after the
                ' address deletion has been saved. If that save fails, they are left untouched and
                ' the function returns False.
                If Not Stg.cdFaktura.speichernAdressen() Then Return False
                Dim db As New clsDataOperator
                db.executeCommand("delete from vzbank where KID=" & id.ToString, True)
                db.executeCommand("delete from Verbindungen where KID=" & id.ToString, True)
                Stg.cdFaktura.removeVzKontaktFromKLID(id, True)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes without asking and ignores whether the save succeeds. Related data is deleted first,
    ''' and only when ID is above 0, so a contact that was never saved just has its row deleted.
    ''' </summary>
    Public Sub remove()
        Try
            Dim id As Int64 = Me.ID
            Dim db As New clsDataOperator

            If id > 0 Then
                db.executeCommand("delete from vzbank where KID=" & id.ToString, True)
                db.executeCommand("delete from Verbindungen where KID=" & id.ToString, True)
                Stg.cdFaktura.removeVzKontaktFromKLID(id, True)
            End If

            ' A row that was never added to the table is simply discarded by Delete, and then the
            ' address table is saved.
            If Not IsNothing(rw) Then
                rw.Delete()
                Stg.cdFaktura.speichernAdressen()
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
End Class
