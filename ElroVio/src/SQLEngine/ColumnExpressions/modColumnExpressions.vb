' Supplies expression strings for computed columns that choose and format a phone entry or a
' contact name, using iif, two-argument isnull and trim. Any HTML markup is built as text inside
' the expression.
Namespace SQLEngine.ColumnExpressions
<HideModuleName()>
Module modColumnExpressions

    ''' <summary>
    ''' A Typ above 2 takes Internet; any other Typ takes Nummer.
    ''' </summary>
    Public Const PhoneNumber As String = "trim(iif([Typ]>2 ,[Internet] ,[Nummer]))"

    ''' <summary>
    ''' Bezeichnung is appended only when non-empty, after &lt;br/&gt; if byBreak is set and after a
    ''' space otherwise. White puts a bold number inside a white span. Any other name colors only
    ''' Bezeichnung; DimGray, for example, gives span style color:DimGray. Chr(34) puts the style's
    ''' double quotes inside the single-quoted literal.
    ''' </summary>
    Public Function PhoneNoticeFormatted(Optional ByVal byBreak As Boolean = True, _
                                 Optional ByVal ColorsName As String = "DimGray") As String
        Try
            If byBreak Then
                If ColorsName = "White" Then
                    Return "'<span style=" & Chr(34) & "color:White;" & Chr(34) & "><span style=" & Chr(34) & "font-weight:bold;" & Chr(34) & ">' + iif(isnull(Bezeichnung,'')='',trim(iif([Typ]>2 ,[Internet] ,[Nummer])) + '</span></span>',trim(iif([Typ]>2 ,[Internet] ,[Nummer])) + '</span><br/>' + Bezeichnung + '</span>')"
                Else
                    Return "iif(isnull(Bezeichnung,'')='',trim(iif([Typ]>2 ,[Internet] ,[Nummer])),trim(iif([Typ]>2 ,[Internet] ,[Nummer])) +  '<br/><span style=" & Chr(34) & "color:" & ColorsName & ";" & Chr(34) & ">' + Bezeichnung + '</span>')"
                End If
            Else
                If ColorsName = "White" Then
                    Return "'<span style=" & Chr(34) & "color:White;" & Chr(34) & "><span style=" & Chr(34) & "font-weight:bold;" & Chr(34) & ">' + iif(isnull(Bezeichnung,'')='',trim(iif([Typ]>2 ,[Internet] ,[Nummer])) + '</span></span>',trim(iif([Typ]>2 ,[Internet] ,[Nummer])) + '</span>' + ' ' + Bezeichnung + '</span>')"
                Else
                    Return "iif(isnull(Bezeichnung,'')='',trim(iif([Typ]>2 ,[Internet] ,[Nummer])),trim(iif([Typ]>2 ,[Internet] ,[Nummer]) + ' ' + '<span style=" & Chr(34) & "color:" & ColorsName & ";" & Chr(34) & ">' + Bezeichnung + '</span>'))"
                End If
            End If
        Catch
            ' The caller gets this text instead of an exception.
            Return "-Fehler: Spaltenberechnung-"
        End Try
    End Function

    ''' <summary>
    ''' With KzFirma=0 the result is Nachname and Vorname; if that is null, Nachname alone; if that
    ''' is null too, Name fehlt!. Other rows use Firma, or Name fehlt!.
    ''' </summary>
    Public Const ContactNNVN As String = "iif(KzFirma=0,isnull(isnull(Nachname + ' ' + Vorname,Nachname),'Name fehlt!'),isnull(Firma,'Name fehlt!'))"

End Module
End Namespace
