' Keeps a list of edit forms, each paired with a Long ID, so callers can ask whether a form for an
' ID is already registered. ArchivAddItem wraps each pair in an sdsFormItem and subscribes to its
' FormItemClosed event, whose handler removes that item from the list. Exceptions are shown
' through sdsMessage rather than rethrown.
Imports System.Collections.ObjectModel

Public Class mdiTextDocument
    Dim Archive As Collection(Of priveVio.sdsFormItem)

    Public Sub New()
        MyBase.New()
        Archive = New Collection(Of priveVio.sdsFormItem)
        Me.InitializeComponent()
    End Sub
    Private Sub mdiTextDocument_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            mdiText = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub mdiTextDocument_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    Public Function ArchivOpenForm(ID As Long) As Boolean
        Try
            ' An empty list returns False, and the first item whose CheckValue returns True ends
            ' the search.
            If Archive.Count > 0 Then
                For Each item As priveVio.sdsFormItem In Archive
                    If item.CheckValue(ID) = True Then
                        Return True
                    End If
                Next
            End If

            Return False

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function


    Public Sub ArchivAddItem(ID As Long, EditForm As System.Windows.Forms.Form)
        Try
            Dim newItem As New priveVio.sdsFormItem(ID, EditForm)
            Archive.Add(newItem)
            ' No duplicate check is made here, so adding the same ID twice stores two items.
            AddHandler newItem.FormItemClosed, AddressOf Archive_FormItemClosed
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Archive_FormItemClosed(sender As priveVio.sdsFormItem, e As EventArgs)
        Try
            Archive.Remove(sender)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
