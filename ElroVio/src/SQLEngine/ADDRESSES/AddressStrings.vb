' Builds SQL text for the KL table, and for the Verbindungen and vzkontakt tables joined to it,
' and returns it for the caller to run. Most functions read CFG.Client.MainDB.DBSystem on each
' call and pick an Access variant, an MSSQL variant, or, for any other value, text using concat,
' if and ifnull. OrderByNNVN takes the system as a parameter instead. The functions with a Try
' show the exception message and return an empty string.
Namespace SQLEngine.ADDRESSES
<HideModuleName()>
Module AddressStrings

    ''' <summary>
    ''' Returns KLID plus one column that stacks lines with char(10): Firma, then Zusatz if
    ''' non-empty, then Postfach PF if PF is non-empty (otherwise the street), then PLZ and Ort,
    ''' then Land if present. For example, Firma A, empty Zusatz, PF 12, PLZ 1000, Ort X and a null
    ''' Land give three lines: A, Postfach 12, 1000 X.
    ''' </summary>
    Public Function FirmenKunden() As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select KLID, Firma & chr(10) & iif(isnull(Zusatz) or Zusatz='','',Zusatz & chr(10)) & iif(isnull(PF) or PF='',Straße,'Postfach ' & PF) & chr(10) & PLZ & space(1) & Ort & iif(isnull(Land) or Land='','',chr(10) & Land) as Firmenkunden, Firma, Zusatz from KL where KzFirma<>0 and KNR>0 order by Firma"

        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            ' TOP (100) PERCENT keeps every row. The isnull around PLZ and Ort keeps a null value
            ' from making the whole + concatenation null.
            Return "SELECT TOP (100) PERCENT KLID, Firma + CHAR(10) + CASE WHEN " & _
                   "isnull(Zusatz, '') = '' THEN '' ELSE Zusatz + char(10) END " & _
                   "+ CASE WHEN isnull(PF, '') = '' THEN Straße ELSE 'Postfach ' + PF END " & _
                   "+ CHAR(10) + ISNULL(PLZ, '') + SPACE(1) + ISNULL(Ort, '') + " & _
                   "CASE WHEN isnull(Land, '') = '' THEN '' ELSE char(10) + Land END AS Firmenkunden, Firma, Zusatz " & _
                   "FROM  KL WHERE  (KzFirma <> 0) AND (KNR > 0) " & _
                   "ORDER BY Firma"

        Else
            Return "select KLID, concat(Firma, char(10), if(Zusatz is not null,concat(Zusatz,char(10)),'') ,if(ifnull(PF,'')<>'',concat('Postfach ',PF),ifnull(Strasse,'')),char(10),concat(PLZ,space(1),Ort),if(Land is not null,concat(char(10),Land),'')) as Firmenkunden, Firma, Zusatz from KL where KzFirma<>0 and KNR>0 order by Firma"

        End If
    End Function


    ''' <summary>
    ''' Nachname gets a space and Vorname only when a Vorname exists. Only rows with KzFirma=0 are
    ''' returned.
    ''' </summary>
    Public Function PrivatKunden() As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select KLID, Nachname & iif(isnull(Vorname) or Vorname='','',space(1) & Vorname) as Private, Nachname, Vorname from KL where KzFirma=0 order by Nachname, Vorname"

        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            Return "SELECT TOP (100) PERCENT KLID, Nachname + CASE WHEN " & _
                   "isnull(Vorname, '') = '' THEN '' ELSE space(1) + Vorname END AS Private, Nachname, Vorname " & _
                   "FROM KL WHERE  (KzFirma = 0) " & _
                   "ORDER BY Nachname, Vorname"
        Else
            Return "select KLID, concat(Nachname,if(Vorname is not null, concat(space(1),Vorname),'')) as Private, Nachname, Vorname from KL where KzFirma=0 order by Nachname, Vorname"
        End If

    End Function

    ''' <summary>
    ''' Each variant treats a null KzAktiv like 0, so rows that never got a value are returned too.
    ''' </summary>
    Public Function Adressen_InAktive() As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select * from KL where KzAktiv=0 or Isnull(KzAktiv)"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            Return "select * from KL where isnull(KzAktiv,0) =0"
        Else
            Return "select * from KL where KzAktiv=0 or KzAktiv is null"
        End If
    End Function

    ''' <summary>
    ''' Entries without a matching KL row are dropped by the inner join.
    ''' </summary>
    Public Function Phones_InAktive() As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select ID, KID, Typ, Vorwahl, Nummer, Bezeichnung, Internet, DW, LV from Verbindungen inner join KL on Verbindungen.KID=KL.KLID where KzAktiv=0 or Isnull(KzAktiv)"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            Return "select ID, KID, Typ, Vorwahl, Nummer, Bezeichnung, Internet, DW, LV from Verbindungen inner join KL on Verbindungen.KID=KL.KLID where Isnull(KzAktiv,0)=0"
        Else
            Return "select ID, KID, Typ, Vorwahl, Nummer, Bezeichnung, Internet, DW, LV from Verbindungen inner join KL on Verbindungen.KID=KL.KLID where KzAktiv=0 or KzAktiv is null"
        End If
    End Function

    ''' <summary>
    ''' Only rows with ID -1 are selected, and KID is renamed KLID. With no such row, the result is
    ''' empty but still has a KLID column.
    ''' </summary>
    Public Function TemporaryContactIDTable() As String
        Return "select KID as KLID from Verbindungen where ID=-1"
    End Function

    ''' <summary>
    ''' Only rows with KzAktiv=0 are changed. StatusValue is appended as decimal text, so 3 ends the
    ''' statement with kStatus=3.
    ''' </summary>
    Public Function ContactResetStatus(ByVal StatusValue As Long) As String
        Try
            Return "update KL set kStatus=null where KzAktiv=0 and kStatus=" & StatusValue.ToString
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' KzAktiv&lt;&gt;0 also excludes rows where KzAktiv is null. Location=True adds Strasse, PLZ
    ''' and Ort, and sorts last by Ort.
    ''' </summary>
    Public Function ReferencePersons(ByVal MainContact As Long, Optional ByVal Location As Boolean = False) As String
        Try
            If Location = True Then
                Return "select vzkontakt.*, Firma, Nachname, Vorname, Titel, Strasse, PLZ, Ort from vzkontakt inner join KL on vzkontakt.KID=KL.KLID where RID=" & MainContact.ToString & " and KzAktiv<>0 order by Firma, Nachname, Vorname, Ort"
            Else
                Return "select vzkontakt.*, Firma, Nachname, Vorname, Titel from vzkontakt inner join KL on vzkontakt.KID=KL.KLID where RID=" & MainContact.ToString & " and KzAktiv<>0 order by Firma, Nachname, Vorname"
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Returns only the sort list, without the order by keywords: Nachname where KzFirma=0,
    ''' otherwise Firma, then Vorname. An unlisted provider gives an empty string.
    ''' </summary>
    Public Function OrderByNNVN(ByVal ProviderType As typDatenbank) As String
        Try
            Select Case ProviderType
                Case typDatenbank.Access
                    Return "IIf([KzFirma]=0,[Nachname],[Firma]), Vorname"
                Case typDatenbank.MSSQL
                    Return "case KzFirma when 0 then Nachname else Firma end, Vorname"
                Case typDatenbank.MySQL
                    Return "if(KzFirma=0,Nachname,Firma), Vorname"
                Case Else
                    MsgBox("Sortierung NNVN fehlt")
                    Return String.Empty
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            Return String.Empty
        End Try
    End Function


End Module
End Namespace
