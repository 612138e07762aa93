''' <summary>
''' Shows one form in either of two modes, chosen in the constructor and stored in activeDialog: a
''' date-format picker or a phone editor. The constructor sets the size and border, and Load uses
''' the same mode to apply the matching control's design. In date-format mode, choosing a format
''' stores it in SelectedColDateFormat and returns OK, while exiting returns Cancel. In phone mode,
''' readPhone fills the editor from a grid row, and the form closes itself when editing ends. Each
''' handler reports exceptions through sdsMessage instead of throwing.
''' </summary>
Public Class dlgBase

#Region "Enumerations"
    Enum typDialogBase
        ColumnDateFormat = 0
        PhoneEditor
    End Enum
#End Region

#Region "Declarations"
    ''' <summary>
    ''' Set once in the constructor; any value other than the two members leaves Load without
    ''' applying a design.
    ''' </summary>
    Private activeDialog As typDialogBase

    ''' <summary>
    ''' Stays Nothing unless a format was selected, so check it only after an OK result.
    ''' </summary>
    Public SelectedColDateFormat As sdsDateFormatPicker.sdsDateFormatArgs = Nothing

#End Region

#Region "New"
    Public Sub New(ByVal typ As typDialogBase)
        ' Dieser Aufruf ist für den Designer erforderlich.
        Call InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try

            activeDialog = typ

            If typ = typDialogBase.ColumnDateFormat Then

                Me.Size = New Size(330, 270)

            ElseIf typ = typDialogBase.PhoneEditor Then

                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.Size = New Size(465, 200)

                ' Index 1 is the second tab; in date-format mode the tab chosen in the designer is
                ' kept.
                Me.UltraTabControl1.SelectedTab = UltraTabControl1.Tabs(1)

            End If

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "EventHandler"
    Private Sub dlgBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If activeDialog = typDialogBase.ColumnDateFormat Then

                Me.BackgroundImage = icoBackgroundStripes
                SdsDateFormatPicker1.setDesign()

            ElseIf activeDialog = typDialogBase.PhoneEditor Then

                SdsProxyPhones1.setDesign()

            End If
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsDateFormatPicker1_Exit_Clicked() Handles SdsDateFormatPicker1.Exit_Clicked
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsDateFormatPicker1_Format_Selected(ByVal e As sdsDateFormatPicker.sdsDateFormatArgs) Handles SdsDateFormatPicker1.Format_Selected
        Try
            SelectedColDateFormat = e

            ' Setting DialogResult closes a modal form, so the selection is stored first.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Public Sub readPhone(ByVal rwG As Infragistics.Win.UltraWinGrid.UltraGridRow)

        Try

            SdsProxyPhones1.readFromGridRow(rwG)

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsProxyPhones1_EndEdit() Handles SdsProxyPhones1.EndEdit
        Try

            ' Closes without setting DialogResult, so a modal caller receives Cancel.
            Me.Close()

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

End Class
