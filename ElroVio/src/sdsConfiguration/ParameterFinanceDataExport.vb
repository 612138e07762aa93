' Holds the settings for exporting finance data in DATEV form, stored as a serializable hash table
' under short keys. Each getter returns a default for a missing key. On an exception it shows a
' message and returns a fallback, which is not always the same as that default. The revenue
' account list is kept as a serialized DataTable; when none is stored, a built-in table is used
' instead. That table also feeds an UltraCombo for account editors. Save hands this instance to
' CFG.Globale.FinanceDataExportSettings.
Option Strict On
Imports SDS.FTPManager

Namespace sdsConfiguration
Public Class ParameterFinanceDataExport
    Inherits priveVio.sdsHashTableSerializer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal V() As Byte)
        MyBase.New(V)
    End Sub

    ''' <summary>
    ''' These values are stored as the integers 0, 1 and 2 under the keys debnr and crednr.
    ''' </summary>
    Public Enum TypeFinancePersonAccount
        DATEV
        UserInput
        FixedNumber
    End Enum

    Public Property DatevBeraterNummer() As String
        Get
            Try
                Return getStringValue("dberater", "")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                ' After an error the getter returns "0", while a missing key gives "". The other
                ' string getters below follow the same pattern.
                Return CStr(0)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                setValueString("dberater", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property DatevMandantenNummer() As String
        Get
            Try
                Return getStringValue("dmandant", "")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return CStr(0)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                setValueString("dmandant", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property

    Public Property DatevSachkontenLänge() As Integer
        Get
            Try
                ' The stored Long is narrowed with CInt. A value beyond the Integer range throws
                ' and falls back to 4.
                Return CInt(getLongValue("dsklength", 4))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 4
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                setValue("dsklength", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property DatevHeaderCaption() As String
        Get
            Try
                Return getStringValue("dheadcapt", "Faktura")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return CStr(0)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                setValueString("dheadcapt", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property

    Public Property DatevDebitorStartNumber() As Integer
        Get
            Try
                Return CInt(getLongValue("debstartnr", 10000))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 10000
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                setValue("debstartnr", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property

    Public Property DatevFixedFakturaAccount() As Integer
        Get
            Try
                Return CInt(getLongValue("ffixacc", 10000))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 10000
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                setValue("ffixacc", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Returns True only when both the adviser number and the client number are non-empty strings.
    ''' </summary>
    Public ReadOnly Property DatevHasValidData() As Boolean
        Get
            Try
                If String.IsNullOrEmpty(DatevBeraterNummer) Then Return False
                If String.IsNullOrEmpty(DatevMandantenNummer) Then Return False
                Return True
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return False
            End Try
        End Get
    End Property

    Public Property UseCashBasisReporting() As Boolean
        Get
            Return getBooleanValue("ucbr", False)
        End Get
        Set(ByVal value As Boolean)
            setValue("ucbr", value)
        End Set
    End Property

    Public Property DebitorNumberType() As TypeFinancePersonAccount
        Get
            Try
                ' The stored integer is cast to the enum without a range check. A missing key
                ' gives 0, which is DATEV.
                Return CType(getLongValue("debnr", 0), TypeFinancePersonAccount)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return TypeFinancePersonAccount.DATEV
            End Try
        End Get
        Set(ByVal value As TypeFinancePersonAccount)
            Try
                setValue("debnr", CType(value, Integer))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property CreditorNumberType() As TypeFinancePersonAccount
        Get
            Try
                Dim res = CType(getLongValue("crednr", 0), TypeFinancePersonAccount)
                ' A stored DATEV value is reported as UserInput while
                ' CFG.Globale.CreditorUseContactList is False. The stored value itself stays
                ' unchanged.
                If res = TypeFinancePersonAccount.DATEV And CFG.Globale.CreditorUseContactList = False Then
                    Return TypeFinancePersonAccount.UserInput
                End If
                Return res
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                ' On error the creditor fallback is UserInput, whereas the debitor fallback is
                ' DATEV.
                Return TypeFinancePersonAccount.UserInput
            End Try
        End Get
        Set(ByVal value As TypeFinancePersonAccount)
            Try
                setValue("crednr", CType(value, Integer))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property DatevHeaderCaptionIN() As String
        Get
            Try
                Return getStringValue("dheadcaptin", "Aufwand")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return CStr(0)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                setValueString("dheadcaptin", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property


    Public Property DatevCreditorStartNumber() As Integer
        Get
            Try
                Return CInt(getLongValue("credstartnr", 70000))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 70000
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                setValue("credstartnr", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property

    Public Property DatevFixedCreditorAccount() As Integer
        Get
            Try
                Return CInt(getLongValue("credfixacc", 10000))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 10000
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                setValue("credfixacc", value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property DatevCashboxAccount() As String
        Get
            Try
                Return getStringValue("cashfixacc", "1000")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Sachkonto Kasse")
                Return "0"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                setValueString("cashfixacc", value)

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

            End Try
        End Set
    End Property

#Region "accProceed"


    ''' <summary>
    ''' Reads and writes the list of revenue accounts, keyed by transaction code and VAT rate.
    ''' </summary>
    Public Property ProceedAccountList() As DataTable

        Get
            Try
                Dim accProceedbA As Byte() = Nothing
                accProceedbA = CType(getByteValue("accproceed", Nothing), Byte())
                ' With no stored bytes, the default table is built anew on every read. It is
                ' stored only once the setter is used.
                If IsNothing(accProceedbA) = True Then Return Me.GetProceedAccountListSKR04
                Dim BinaryHandler As New priveVio.sdsHandler.BinaryHandler
                ' The stored bytes are deserialized back into a DataTable. Any failure shows a
                ' message and yields Nothing.
                Return CType(BinaryHandler.BinaryObjectFromByte(accProceedbA), DataTable)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
        Set(ByVal value As DataTable)
            Try
                Dim BinaryHandler As New priveVio.sdsHandler.BinaryHandler
                ' The setter serializes the whole table into a single byte value.
                setValue("accproceed", BinaryHandler.BinaryObjectToByte(value))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Builds the default account table: a transaction code, a VAT rate and an account per row.
    ''' Konto is added without a type, so it is a String column and values such as 4400 are kept as
    ''' text.
    ''' </summary>
    Private Function GetProceedAccountListSKR04() As DataTable
        Try

            Dim tbl As New DataTable
            With tbl.Columns
                .Add("Vorgang", GetType(Integer))
                .Add("MwSt", GetType(Double))
                .Add("Konto")
            End With


            ' Ausgangsrechnung

            With tbl.Rows
                ' In each row, the MwSt value is the VAT percentage. For example, {0, 19, 4400}
                ' maps code 0 at 19 % to account 4400.
                .Add(New Object() {0, 19, 4400}) 'Faktura 
                .Add(New Object() {0, 7, 4300}) 'Faktura
                .Add(New Object() {0, 0, 4337}) 'Faktura B2B EU
                .Add(New Object() {2, 19, 4400}) 'Storno
                .Add(New Object() {2, 7, 4300}) 'Storno
                .Add(New Object() {2, 0, 4337}) 'Storno
                .Add(New Object() {6, 19, 4400}) 'Storno
                .Add(New Object() {6, 7, 4300}) 'Storno
                .Add(New Object() {6, 0, 4337}) 'Storno
                ' Eingangsrechnung
                .Add(New Object() {7, 19, 3272}) 'Rechnung
                .Add(New Object() {7, 7, 3260}) 'Rechnung
                .Add(New Object() {7, 0, 3250}) 'Rechnung
                .Add(New Object() {8, 19, 3272}) 'R-Storno
                .Add(New Object() {8, 7, 3260}) 'R-Storno
                .Add(New Object() {8, 0, 3250}) 'R-Storno
                .Add(New Object() {9, 19, 4736}) ' Gutschrift
                .Add(New Object() {9, 7, 4731}) ' Gutschrift
                .Add(New Object() {9, 0, 4741}) ' Gutschrift
                .Add(New Object() {10, 19, 6936}) ' g-Storno
                .Add(New Object() {10, 7, 6931}) ' g-Storno
                .Add(New Object() {10, 0, 6930}) ' g-Storno
                .Add(New Object() {11, 19, 6936}) 'Aufwand
                .Add(New Object() {11, 7, 6931}) 'Aufwand
                ' Written as the string "0000" so that the leading zeros are kept in the String
                ' column.
                .Add(New Object() {11, 0, "0000"}) 'Aufwand


                ' Kasse
                .Add(New Object() {3, 0, 7100})
            End With

            ' Expression column added after the rows. Code 0 with MwSt 19 gives the key "0_19",
            ' which the combo below uses as its value.
            tbl.Columns.Add("keyacc", GetType(String), "Vorgang + '_' + MwSt")
            Return tbl
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds an UltraCombo whose value is keyacc and whose display text is the account.
    ''' </summary>
    Public Function ProceedAccountListToEditorCombo() As Infragistics.Win.UltraWinGrid.UltraCombo
        Try
            Dim cmb As New Infragistics.Win.UltraWinGrid.UltraCombo
            With cmb


                Dim tbl = Me.ProceedAccountList
                ' The extra rows are added to a copy, so the table returned by ProceedAccountList
                ' is left unchanged. If that table is Nothing, Copy throws and the Catch returns
                ' Nothing.
                Dim sourcetbl = tbl.Copy

                Dim dr = tbl.Select("Vorgang=0")
                If dr.Length > 0 Then

                    For Each row In dr
                        ' Each code-0 row is repeated under code 20 with the same rate and
                        ' account. Its keyacc is computed by the copied expression column, so 0_19
                        ' gets a twin 20_19.
                        sourcetbl.Rows.Add(New Object() {20, row(1), row(2)})
                    Next
                End If

                .DataSource = sourcetbl
                .ValueMember = "keyacc"
                .DisplayMember = "Konto"

            End With
            Return cmb
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Makes this instance the global finance export setting. Any persistence happens in that
    ''' property, not here.
    ''' </summary>
    Public Sub Save()
        Try
            CFG.Globale.FinanceDataExportSettings = Me
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class

End Namespace
