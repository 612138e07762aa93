' Search dialog that queries one table, named by the chosen list type, and shows the matching rows
' read-only in a grid with a hit count. The constructor splits comma lists into parallel arrays
' that line up with the search-field combo by index: the combo text, the tab to use (text or
' numeric), and the column to query. Picking a field switches the tab, and switching the tab moves
' focus to that tab's input box. The button or Enter runs startSuche. A grid layout passed to the
' constructor is stored and applied when the grid initializes.
Imports MySql.Data.MySqlClient
Imports SDS.SQLData.Components.v11_1
Imports SDS.UI.FTPManager.v2.Client
Imports Infragistics.Win.UltraWinGrid
Imports ElroVio.SQLEngine.SQLStrings

Public Class dlgSuche
    Dim strFelder As String
    Dim clsD As clsDataOperator
    ''' <summary>
    ''' Holds one tab index per search field as text; CInt parses it when the field changes, so each
    ''' entry must be a whole number that names an existing tab.
    ''' </summary>
    Public strTypF() As String
    ''' <summary>
    ''' Holds the column name that goes into the WHERE clause for each search field, in the same
    ''' order as the SFeld items.
    ''' </summary>
    Public strNameF() As String
   
    ''' <summary>
    ''' The enum name is used both as the SQL table name and as the DataSet table name.
    ''' </summary>
    Public typ As typListe = typListe.Kasse

  

    Sub New(ByVal Liste As typListe, ByVal sqlFelder As String, ByVal SuchFeldCollection As String, ByVal typFeldcollection As String, ByVal SuchFeldNameCollection As String, Optional ByVal GridDisplay As UltraGridLayout = Nothing)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            typ = Liste
            strFelder = sqlFelder
            ' All three lists must line up by position; a selected index with no entry in strTypF
            ' or strNameF throws in the handlers.
            Dim strArray() As String = GetArrayFromString(SuchFeldCollection, ",")

            For i As Integer = 0 To strArray.Length - 1
                SFeld.Items.Add(i, strArray(i))
            Next

            strTypF = GetArrayFromString(typFeldcollection, ",")
            ' strTypF is filled before this so the tab lookup has data; an empty field list makes
            ' Items(0) throw, and the Catch below reports it.
            SFeld.SelectedItem = SFeld.Items(0)
            strNameF = GetArrayFromString(SuchFeldNameCollection, ",")
            If GridDisplay IsNot Nothing Then
                display = GridDisplay
            End If
        Catch ex As Exception
            sdsMessage(ex.ToString())
        End Try

    End Sub
   

    Public Sub startSuche()
        Dim dtview As DataView
        Dim sqlString As String

        Try
            clsD = New clsDataOperator
            lblAnzahl.Text = 0
            UltraGrid1.DataSource = Nothing

            ' Tab 0 runs a LIKE search on the text, and any other tab runs an equality search on
            ' the number. Empty text returns early, which leaves the grid empty and the count at
            ' 0.
            If UltraTabControl1.SelectedTab.Index = 0 Then
                ' QM = 0: Kasse = 1
                If SText.Text = "" Then Exit Sub
                ' With strFelder "a,b", typ Kasse and column "Name", this gives "select a,b from
                ' Kasse where Name like " followed by whatever LikeOperator returns.
                sqlString = "select " & strFelder & " from " & typ.ToString & " where " & strNameF(SFeld.SelectedIndex) & " like " & LikeOperator(SText.Text)
            Else
                sqlString = "select " & strFelder & " from " & typ.ToString & " where " & strNameF(SFeld.SelectedIndex) & " =" & SNumeric.Value.ToString
            End If


            clsD.loadDaten(typ.ToString, sqlString, False)

            ' The view reads the table that loadDaten filled under the enum name, and the grid
            ' gets a read-only view of it.
            dtview = New DataView(clsD.DataSet1.Tables(typ.ToString))
            With dtview
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = dtview
            lblAnzahl.Text = "Gefunden: " & dtview.Count

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        startSuche()
    End Sub

    Private Sub SNumeric_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SText.KeyUp, SNumeric.KeyUp
        Try
            If e.KeyCode = Keys.Return Then
                startSuche()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SFeld_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFeld.SelectionChanged
        Try
            ' An entry of "1" selects the second tab.
            UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(CInt(strTypF(SFeld.SelectedIndex)))
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Enum typListe
        Kasse
        OPZE
        Zahlungen
    End Enum
    Dim display As UltraGridLayout

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            If display IsNot Nothing Then
                ' The standard layout is applied first so that CopyFrom can then override it; row
                ' filtering is turned off after the copy so the stored layout cannot switch it
                ' back on.
                StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, False)
                UltraGrid1.DisplayLayout.CopyFrom(display)
                e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf typ = dlgSuche.typListe.Kasse Then
                StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, False)
                e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Else

                e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            If e.Tab.Index = 0 Then
                SText.Focus()
            Else
                SNumeric.Focus()
            End If
        Catch ex As Exception
            sdsMessage("Fehler")
        End Try
    End Sub

    Private Sub dlgSuche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            With Me
                .SText.Focus()
            End With
        Catch ex As Exception

        End Try
    End Sub

    
End Class
