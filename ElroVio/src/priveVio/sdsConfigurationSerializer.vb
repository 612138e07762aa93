' Persists settings as binary-serialized blobs and creates text modules from user input.
' sdsHashTableSerializer keeps typed values in a Hashtable keyed by string. The table is rebuilt
' from a byte array by its constructor or by load, and ToByte turns it back into bytes.
' sdsConfigurationSerializer does the same for a positional Collection, where slot 0 holds a
' version number and later slots hold values addressed by Index+1. sdsTextBaustein asks for a name
' in a dialog, rejects names already used by Typ 4 or Typ 5 rows of StmVorlagen, then adds and
' saves a row. Failures are caught and become messages, error-list entries or default values
' rather than exceptions.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Collections.ObjectModel
Imports System.Data
Namespace priveVio
Public Class sdsHashTableSerializer
    ''' <summary>
    ''' Shared by every getter and setter; the byte-array constructor and load fall back to an empty
    ''' Hashtable whenever the bytes cannot be deserialized.
    ''' </summary>
    Dim HD As Hashtable = Nothing
    '#######################################################################
    ' Operations
    '#######################################################################
    Public errorList As New Collection(Of String)
    Public Sub New()
        Try
            HD = New Hashtable
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' An empty array yields an empty table. A Nothing array fails on value.Length and, like bytes
    ''' that do not deserialize, ends in an empty table; the message is shown only when ShowError is
    ''' True.
    ''' </summary>
    Public Sub New(ByVal value() As Byte, Optional ShowError As Boolean = True)

        Try
            If value.Length > 0 Then
                Dim bin As New BinaryFormatter()
                Dim ms As New IO.MemoryStream()
                ms.Position = 0
                ms.Write(value, 0, value.Length)
                ' Deserialize reads from the current position, so the stream must be rewound after
                ' writing the bytes into it.
                ms.Position = 0
                ' The result is Object and is converted to Hashtable on assignment; a graph of
                ' another type throws here and falls to the catch.
                HD = bin.Deserialize(ms)
            Else
                HD = New Hashtable
            End If
        Catch ex As Exception
            If ShowError = True Then
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End If
            HD = New Hashtable
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the current table from a database field value. DBNull leaves the existing contents
    ''' untouched, while any failure silently leaves an empty table.
    ''' </summary>
    Public Sub load(ByVal value As Object)
        Try
            If IsDBNull(value) Then

            Else
                Dim bin As New BinaryFormatter()
                Dim ms As New IO.MemoryStream()
                ms.Position = 0
                ' value is late-bound here, so input that is not a byte array throws and ends in
                ' the empty-table fallback.
                ms.Write(CType(value, Byte()), 0, value.Length)
                ms.Position = 0
                HD = bin.Deserialize(ms)
            End If
        Catch ex As Exception
            HD = New Hashtable
        End Try
    End Sub

    ''' <summary>
    ''' Serializes the whole table, with values of every type stored by the setters, into bytes that
    ''' the constructor or load can read back; after a failure it shows the message and returns
    ''' Nothing.
    ''' </summary>
    Public Function ToByte() As Byte()
        Try
            Dim bin As New BinaryFormatter()
            Dim ms As New IO.MemoryStream()
            bin.Serialize(ms, HD)
            ms.Position = 0
            Dim value(ms.Length) As Byte
            ms.Read(value, 0, ms.Length)
            ms.Position = 0
            ms.Close()
            Return value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' True for a present key regardless of the type of its value.
    ''' </summary>
    Public Function keyExitsts(ByVal HKey As String) As Boolean
        Try
            Return HD.ContainsKey(HKey)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Removing a key that is not present does nothing.
    ''' </summary>
    Public Sub RemoveItem(ByVal HKey As String)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Remove(HKey)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites an existing key whatever type it held before, otherwise adds it. Every setValue
    ''' overload uses this update-or-add pattern, and the stored type is the overload's parameter
    ''' type.
    ''' </summary>
    Public Sub setValueString(ByVal HKey As String, ByVal val As String)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub

    Public Sub setValue(ByVal HKey As String, ByVal val As Long)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The Size structure itself is stored and comes back through getSizeValue.
    ''' </summary>
    Public Sub setValue(ByVal HKey As String, ByVal val As Size)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub

    Public Sub setValue(ByVal HKey As String, ByVal val As Double)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub
    Public Sub setValue(ByVal HKey As String, ByVal val As DateTime)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The array reference is stored, so later changes to the caller's array show up in the table
    ''' until ToByte serializes it.
    ''' </summary>
    Public Sub setValue(ByVal HKey As String, ByVal val() As Byte)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub
    Public Sub setValue(ByVal HKey As String, ByVal val As Boolean)
        Try
            With HD
                If .ContainsKey(HKey) Then
                    .Item(HKey) = val
                Else
                    .Add(HKey, val)
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A missing key returns defaultValue. A present value is converted to String on return, so a
    ''' stored Long 42 comes back as "42".
    ''' </summary>
    Public Function getStringValue(ByVal Hkey As String, Optional ByVal defaultValue As String = "") As String
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    ''' <summary>
    ''' The stored object is converted to Long on return. A value that cannot convert, such as the
    ''' string "abc", throws; the message goes to errorList and defaultValue is returned.
    ''' </summary>
    Public Function getLongValue(ByVal Hkey As String, Optional ByVal defaultValue As Long = 0) As Long
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    ''' <summary>
    ''' defaultValue is required here, unlike in the other getters, because a Size cannot be an
    ''' optional constant.
    ''' </summary>
    Public Function getSizeValue(ByVal Hkey As String, ByVal defaultValue As Size) As Size
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    Public Function getDoubleValue(ByVal Hkey As String, Optional ByVal defaultValue As Double = 0) As Double
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    ''' <summary>
    ''' With the default Nothing, a missing key returns the zero DateTime.
    ''' </summary>
    Public Function getDateValue(ByVal Hkey As String, Optional ByVal defaultValue As Date = Nothing) As Date
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    Public Function getByteValue(ByVal Hkey As String, Optional ByVal defaultValue() As Byte = Nothing) As Byte()
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
    ''' <summary>
    ''' Conversion follows VB rules, so a stored nonzero Long reads as True.
    ''' </summary>
    Public Function getBooleanValue(ByVal Hkey As String, Optional ByVal defaultValue As Boolean = False) As Boolean
        Try
            With HD
                If .ContainsKey(Hkey) Then
                    Return .Item(Hkey)
                Else
                    Return defaultValue
                End If
            End With
        Catch ex As Exception
            errorList.Add(ex.Message)
            Return defaultValue
        End Try
    End Function
End Class

Public Class sdsConfigurationSerializer
    ''' <summary>
    ''' Slot 0 is reserved for the version number and user values start at slot 1, so the public
    ''' Index n maps to slot n+1 in every getter and in SetValue.
    ''' </summary>
    Public ValueCollection As Collection(Of Object)
    ''' <summary>
    ''' A new instance holds only the version, so IsEmpty stays True until SetInitialValues appends
    ''' values.
    ''' </summary>
    Public Sub New()
        Try
            ValueCollection = New Collection(Of Object)
            ValueCollection.Add(InitializeVersion())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
        End Try
    End Sub
    ''' <summary>
    ''' The deserialized collection is used as stored, with its own version in slot 0. Empty or
    ''' unreadable input, or Nothing (which fails on Value.Length), produces a new collection
    ''' holding only InitializeVersion's result.
    ''' </summary>
    Public Sub New(ByVal Value() As Byte)
        Try
            If Value.Length > 0 Then
                Dim bin As New BinaryFormatter()
                Dim ms As New IO.MemoryStream()
                ms.Position = 0
                ms.Write(Value, 0, Value.Length)
                ms.Position = 0
                ValueCollection = bin.Deserialize(ms)
            Else
                ValueCollection = New Collection(Of Object)
                ValueCollection.Add(InitializeVersion())
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            ValueCollection = New Collection(Of Object)
            ValueCollection.Add(InitializeVersion())
        End Try
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, except that on failure it shows SpecialErrorMessage
    ''' instead of the exception text.
    ''' </summary>
    Public Sub New(ByVal Value() As Byte, ByVal SpecialErrorMessage As String)
        Try
            If Value.Length > 0 Then
                Dim bin As New BinaryFormatter()
                Dim ms As New IO.MemoryStream()
                ms.Position = 0
                ms.Write(Value, 0, Value.Length)
                ms.Position = 0
                ValueCollection = bin.Deserialize(ms)
            Else
                ValueCollection = New Collection(Of Object)
                ValueCollection.Add(InitializeVersion())
            End If
        Catch ex As Exception
            MsgBox(SpecialErrorMessage, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            ValueCollection = New Collection(Of Object)
            ValueCollection.Add(InitializeVersion())
        End Try
    End Sub

    ''' <summary>
    ''' Serializes the entire collection, version slot included, into bytes for the byte-array
    ''' constructors; after a failure it shows a message and returns Nothing.
    ''' </summary>
    Public Function ToByteValue() As Byte()
        Try
            Dim bin As New BinaryFormatter()
            Dim ms As New IO.MemoryStream()
            bin.Serialize(ms, ValueCollection)
            ms.Position = 0
            Dim value(ms.Length) As Byte
            ms.Read(value, 0, ms.Length)
            ms.Position = 0
            ms.Close()
            Return value
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Overridable, so a derived class can supply its own number, which the constructors place in
    ''' slot 0 whenever they start a new collection.
    ''' </summary>
    Public Overridable Function InitializeVersion() As Integer
        Return 0
    End Function
    ''' <summary>
    ''' Reads or writes slot 0 directly. On an empty collection the access throws; the getter then
    ''' shows a message and returns 0.
    ''' </summary>
    Public Property VersionIndex() As Integer
        Get
            Try
                Return ValueCollection(0)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen V")
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                ValueCollection(0) = value
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen V")

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Slot Index+1 exists only when Count is at least Index+2. With Count 3 (version plus two
    ''' values), Index 1 reads slot 2, while Index 2 gives 3 &lt; 4 and returns DefaultValue. The
    ''' catch returns 0 rather than DefaultValue, for example when the stored value does not convert
    ''' to Integer.
    ''' </summary>
    Public Function GetValueInt(ByVal Index As Integer, Optional ByVal DefaultValue As Integer = 0) As Integer
        Try
            If ValueCollection.Count < Index + 2 Then
                Return DefaultValue
            Else
                Return ValueCollection(Index + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' A conversion failure shows a message and yields String.Empty rather than DefaultValue.
    ''' </summary>
    Public Function GetValueString(ByVal Index As Integer, Optional ByVal DefaultValue As String = "") As String
        Try
            If ValueCollection.Count < Index + 2 Then
                Return DefaultValue
            Else
                Return ValueCollection(Index + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return String.Empty
        End Try
    End Function
    Public Function GetValueDouble(ByVal Index As Integer, Optional ByVal DefaultValue As Double = 0) As Double
        Try
            If ValueCollection.Count < Index + 2 Then
                Return DefaultValue
            Else
                Return ValueCollection(Index + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return 0.0
        End Try
    End Function
    ''' <summary>
    ''' Returns the raw stored object, or Nothing when the slot does not exist; the caller does the
    ''' cast.
    ''' </summary>
    Public Function GetValueDate(ByVal Index As Integer) As Object
        Try
            If ValueCollection.Count < Index + 2 Then
                Return Nothing
            Else
                Return ValueCollection(Index + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' An index past the end gives Nothing, but an exception gives the Integer 0 boxed as Object.
    ''' </summary>
    Public Function GetValueByte(ByVal Index As Integer) As Object
        Try
            If ValueCollection.Count < Index + 2 Then
                Return Nothing
            Else
                Return ValueCollection(Index + 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Only overwrites an existing slot. Count &gt; Index+1 is the same bound the getters use, and
    ''' an index past the end is silently ignored, so new slots can only come from SetInitialValues.
    ''' </summary>
    Public Sub SetValue(ByVal Index As Integer, ByVal Value As Object)
        Try

            If ValueCollection.Count > Index + 1 Then
                ValueCollection(Index + 1) = Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
        End Try
    End Sub
    ''' <summary>
    ''' Appends each argument, in order, after whatever is already stored. On a new instance,
    ''' SetInitialValues(5, "x") gives slots [version, 5, "x"], so GetValueInt(0) is 5 and
    ''' GetValueString(1) is "x".
    ''' </summary>
    Public Sub SetInitialValues(ByVal ParamArray values() As Object)
        Try
            Dim val As Object
            For Each val In values
                ValueCollection.Add(val)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Parameter Einstellungen")
        End Try
    End Sub

    ''' <summary>
    ''' True when the version slot is the only entry.
    ''' </summary>
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return ValueCollection.Count = 1
        End Get
    End Property
End Class
''' <summary>
''' All addTXB overloads follow the same steps: prompt for name and description, check the name
''' against existing rows, then add a row and save the StmVorlagen table. They differ only in the
''' stored content and Typ.
''' </summary>
Public Class sdsTextBaustein
    ''' <summary>
    ''' Stores whatever TxT.storeSelection returns for the control in a Typ 4 row. There is no final
    ''' Return, so every path that adds no row (dialog cancelled, duplicate name, exception) returns
    ''' the Boolean default False.
    ''' </summary>
    Public Function addTXB(ByVal T As TXTextControl.TextControl) As Boolean
        Try
            Dim d As New dlgInput(dlgInput.typInput.Text_und_Beschreibung, 0.0, "Textbaustein")
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim View As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                ' Names must be unique across both Typ 4 and Typ 5 rows. Single quotes are doubled
                ' for the filter literal, so Don't becomes 'Don''t'.
                View.RowFilter = "(Typ=4 or Typ=5) and Bezeichnung='" & Replace(d.Bezeichnung2.Text, "'", "''") & "'"
                If View.Count > 0 Then
                    Stg.sdsMessage("Bitte wählen Sie eine andere Bezeichnung, da diese bereits vorhanden ist.", vbExclamation, Nothing)
                Else
                    Dim R As DataRow
                    R = Stg.cdFaktura.DataSet1.Tables("StmVorlagen").NewRow
                    R("Bezeichnung") = d.Bezeichnung2.Text
                    R("Beschreibung") = d.Beschreibung.Text
                    ' TypCopy is always set equal to Typ, and S to 0, in each overload.
                    R("S") = 0
                    R("Typ") = 4
                    R("TypCopy") = 4
                    R("Vorlage") = TxT.storeSelection(T)
                    Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(R)
                    ' The row is added to the in-memory table before speichern is asked to save
                    ' that table.
                    Stg.cdFaktura.speichern("StmVorlagen")
                    Return True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein")
        End Try
    End Function
    ''' <summary>
    ''' Stores the editor's selected text as a plain-text Typ 5 row.
    ''' </summary>
    Public Function addTXB(ByVal T As Infragistics.Win.UltraWinEditors.UltraTextEditor) As Boolean
        Try
            Dim d As New dlgInput(dlgInput.typInput.Text_und_Beschreibung, 0.0, "Textbaustein")
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim View As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                View.RowFilter = "(Typ=4 or Typ=5) and Bezeichnung='" & Replace(d.Bezeichnung2.Text, "'", "''") & "'"
                If View.Count > 0 Then
                    Stg.sdsMessage("Bitte wählen Sie eine andere Bezeichnung, da diese bereits vorhanden ist.", vbExclamation, Nothing)
                Else
                    Dim R As DataRow
                    R = Stg.cdFaktura.DataSet1.Tables("StmVorlagen").NewRow
                    R("Bezeichnung") = d.Bezeichnung2.Text
                    R("Beschreibung") = d.Beschreibung.Text
                    R("S") = 0
                    R("Typ") = 5
                    R("TypCopy") = 5
                    R("Vorlage") = T.SelectedText.ToString()
                    Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(R)
                    Stg.cdFaktura.speichern("StmVorlagen")
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Stores the given string as a Typ 5 row, for callers that have no control to read from.
    ''' </summary>
    Public Function addTXB(ByVal value As String) As Boolean
        Try
            Dim d As New dlgInput(dlgInput.typInput.Text_und_Beschreibung, 0.0, "Textbaustein")
            If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim View As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                View.RowFilter = "(Typ=4 or Typ=5) and Bezeichnung='" & Replace(d.Bezeichnung2.Text, "'", "''") & "'"
                If View.Count > 0 Then
                    Stg.sdsMessage("Bitte wählen Sie eine andere Bezeichnung, da diese bereits vorhanden ist.", vbExclamation, Nothing)
                Else
                    Dim R As DataRow
                    R = Stg.cdFaktura.DataSet1.Tables("StmVorlagen").NewRow
                    R("Bezeichnung") = d.Bezeichnung2.Text
                    R("Beschreibung") = d.Beschreibung.Text
                    R("S") = 0
                    R("Typ") = 5
                    R("TypCopy") = 5
                    R("Vorlage") = value
                    Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(R)
                    Stg.cdFaktura.speichern("StmVorlagen")
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein")
            Return False
        End Try
    End Function
End Class
End Namespace
