Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Addresses and CRM (jobs J15 to J27): the address list (Adressen, opened from FListe's ribbon),
''' the contact dialog (dlgKontakt) and the list's commands, run from the program's start.
''' </summary>
Public Class AddressTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

#Region "Helpers"
    ''' <summary>A control or field of a form by its name (the designer's Friend fields).</summary>
    Private Shared Function Field(ByVal obj As Object, ByVal name As String) As Object
        Dim t = obj.GetType
        While t IsNot Nothing
            Dim p = t.GetProperty(name, Flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
            Dim f = t.GetField(name, Flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        End While
        Throw New MissingMemberException(obj.GetType.Name, name)
    End Function

    ''' <summary>Clicks a tool of a form's toolbars manager: its ToolClick handler gets the tool.</summary>
    Private Shared Sub ClickTool(ByVal frm As Object, ByVal key As String)
        Dim tm As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Field(frm, "UltraToolbarsManager1")
        Dim tool = tm.Tools(key)
        frm.GetType.GetMethod("UltraToolbarsManager1_ToolClick", Flags).Invoke(frm, New Object() {tm, New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tool, Nothing)})
    End Sub

    ''' <summary>
    ''' Runs answer once on the first shown form of type T that fits (a modal dialog the next step
    ''' opens). The harness's watcher closes program messages itself, so this is for the program's dialogs.
    ''' </summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal fits As Func(Of T, Boolean) = Nothing)
        Dim w As New Watch
        w.Check = Function()
                      Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso (fits Is Nothing OrElse fits(x)))
                      If f Is Nothing Then Return False
                      w.Remove()
                      answer(f)
                      Return True
                  End Function
        w.Add()
    End Sub

    ''' <summary>Looks for the dialog when the loop turns idle and on a fast timer.</summary>
    Private Class Watch
        Public Check As Func(Of Boolean)
        Private busy As Boolean
        Private ReadOnly timer As New Windows.Forms.Timer With {.Interval = 5}
        Public Sub Add()
            Pending.Add(Me)
            AddHandler Application.Idle, AddressOf Look
            AddHandler timer.Tick, AddressOf Look
            timer.Start()
        End Sub
        Public Sub Remove()
            Pending.Remove(Me)
            timer.Stop()
            RemoveHandler Application.Idle, AddressOf Look
        End Sub
        Private Sub Look(ByVal sender As Object, ByVal e As EventArgs)
            If busy Then Exit Sub
            busy = True
            Try
                Check()
            Finally
                busy = False
            End Try
        End Sub
    End Class

    Private Shared ReadOnly Pending As New List(Of Watch)

    ''' <summary>A double click on a row of the grid, as the grid's view gets it from the mouse.</summary>
    Private Shared Sub DoubleClickRow(ByVal grid As UltraGrid, ByVal row As UltraGridRow)
        For Each v In Descendants(grid).OfType(Of DataGridView)()
            Dim i = CInt(v.GetType.GetMethod("RowIndexOf").Invoke(v, New Object() {row}))
            If i >= 0 Then
                Dim col = v.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Flags).Invoke(v, New Object() {New DataGridViewCellEventArgs(If(col Is Nothing, -1, col.Index), i)})
                Exit Sub
            End If
        Next
        Throw New Exception("row not shown: " & String.Join(";", Descendants(grid).Select(Function(c) c.GetType.Name & "/" & c.Visible & "/" & If(TypeOf c Is DataGridView, DirectCast(c, DataGridView).RowCount, -1))) & " rows=" & grid.Rows.Count & " h=" & grid.IsHandleCreated)
    End Sub

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Dim l As New List(Of Control)
        For Each ch As Control In c.Controls
            l.Add(ch)
            l.AddRange(Descendants(ch))
        Next
        Return l
    End Function

    Private Shared Function OpenAddressList() As Adressen
        ClickTool(Stg.frmL, "Adressen")
        Pump()
        Dim frm = Application.OpenForms.OfType(Of Adressen).FirstOrDefault
        Assert.NotNull(frm)
        Return frm
    End Function

    Private Shared Function Grid(ByVal frm As Adressen) As UltraGrid
        Return DirectCast(Field(frm, "UltraGrid1"), UltraGrid)
    End Function

    Private Shared Function RowOf(ByVal frm As Adressen, ByVal klid As Long) As UltraGridRow
        Return Grid(frm).Rows.FirstOrDefault(Function(r) CLng(r.Cells("KLID").Value) = klid)
    End Function

    Private Shared Function NewCompany(ByVal firma As String) As Long
        Query("INSERT INTO KL (KzFirma, Firma, Strasse, PLZ, Ort, KzAktiv, KNR, LFNr, KzR, ZZID, MS, KatA, PG, ZuAb, ErstDat) VALUES (-1, @p0, 'Hauptstr. 1', '12345', 'Glasstadt', -1, -1, 0, -1, 1, 1, 1, 1, 0, NOW())", firma)
        Return CLng(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
    End Function

    ''' <summary>Starts the program behind the licence check, runs the test, ends the program.</summary>
    Private Shared Sub InProgram(ByVal body As Action)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      body()
                  Finally
                      For Each w In Pending.ToList()
                          w.Remove()
                      Next
                      For Each f In Application.OpenForms.OfType(Of Adressen).ToList()
                          f.Close()
                      Next
                      EndProgram()
                  End Try
              End Sub)
    End Sub
#End Region

    ''' <summary>J15/issue 3: the ribbon's Adressen key opens the address list with the rows of KL.</summary>
    <Fact>
    Public Sub AddressListShowsRows()
        Dim klid = NewCompany("Glas Test GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Assert.NotNull(RowOf(frm, klid))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>J16/issue 3: a double click on a row opens that contact in dlgKontakt.</summary>
    <Fact>
    Public Sub DoubleClickOpensContact()
        Dim klid = NewCompany("Fenster Doppel KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim shownFirma As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   shownFirma = DirectCast(Field(d, "Firma"), Control).Text
                                                   DirectCast(Field(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      DoubleClickRow(Grid(frm), RowOf(frm, klid))
                      Assert.Equal("Fenster Doppel KG", shownFirma)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>J16: newKontakt opens dlgKontakt; its OK saves a company with a customer flag into KL and the list shows it.</summary>
    <Fact>
    Public Sub CreateCompanyThroughTheDialog()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   DirectCast(Field(d, "Firma"), Control).Text = "Neue Glaserei AG"
                                                   DirectCast(Field(d, "Ort"), Control).Text = "Spiegelberg"
                                                   DirectCast(Field(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "newKontakt")
                      Pump()
                      Dim t = Query("SELECT KLID, KzFirma, KNR, Ort, KzAktiv FROM KL WHERE Firma='Neue Glaserei AG'")
                      Assert.Equal(1, t.Rows.Count)
                      Assert.NotEqual(0, CInt(t.Rows(0)("KzFirma")))
                      Assert.NotEqual(0, CInt(t.Rows(0)("KNR")))
                      Assert.NotEqual(0, CInt(t.Rows(0)("KzAktiv")))
                      Assert.Equal("Spiegelberg", t.Rows(0)("Ort"))
                      Assert.NotNull(RowOf(frm, CLng(t.Rows(0)("KLID"))))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub
    ''' <summary>J16: editKontakt opens the active contact; a changed street is saved by OK.</summary>
    <Fact>
    Public Sub EditContactThroughTheDialog()
        Dim klid = NewCompany("Aender Glas KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   DirectCast(Field(d, "Strasse"), Control).Text = "Neuer Weg 7"
                                                   DirectCast(Field(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("Neuer Weg 7", Query("SELECT Strasse FROM KL WHERE KLID=@p0", klid).Rows(0)(0))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>J20: the Phone tool newPhone adds a phone number to the active contact through the phone edit template (Verbindungen).</summary>
    <Fact>
    Public Sub AddPhoneToContact()
        Dim klid = NewCompany("Telefon Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenShown(Of Form)(fits:=Function(f) Descendants(f).OfType(Of sdsProxyPhones).Any, answer:=Sub(f)
                                             Dim proxy = Descendants(f).OfType(Of sdsProxyPhones).First
                                             Dim nr As Control = Field(proxy, "Nummer")
                                             Dim mask As Control = Field(proxy, "NummerMask")
                                             If nr.Visible Then nr.Text = "0221 123456" Else mask.Text = "0221 123456"
                                             DirectCast(Field(proxy, "cmdOK"), Control).GetType.GetMethod("PerformClick").Invoke(Field(proxy, "cmdOK"), Nothing)
                                         End Sub)
                      ClickTool(frm, "newPhone")
                      Pump()
                      Dim t = Query("SELECT Typ, Nummer FROM Verbindungen WHERE KID=@p0", klid)
                      Assert.Equal(1, t.Rows.Count)
                      Assert.Equal(0, CInt(t.Rows(0)("Typ")))
                      Assert.Contains("123456", t.Rows(0)("Nummer").ToString)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub
End Class
