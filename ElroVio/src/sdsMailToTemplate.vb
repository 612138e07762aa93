' Keeps a list of mail addresses as labels inside Panel1, one label per address, and lets the user
' select and delete them. The addTo overloads build each label and hook up its click handlers,
' AdressLabel_Click records the chosen label in activeLabel, and Delete on cmdDelete or
' deleteActiveAdress removes it. getAdressCollection and getAdressCollectionNet later read the
' labels back in collection order. isLocked (the locked property) stops selection and deletion but
' not adding or clearing. Every method expects Panel1 to hold only drabetroUltraLabelMailAdress
' controls, because each reading method casts every child to that type.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports ElroVio.priveVio.drabetroMail

Public Class sdsMailToTemplate

    ''' <summary>
    ''' The label picked last by a click, the one that deleteActiveAdress and the Delete key remove;
    ''' Nothing when no label is selected.
    ''' </summary>
    Private activeLabel As drabetroUltraLabelMailAdress = Nothing
    ''' <summary>
    ''' When True, clicks no longer change the selection and deletions are ignored; addTo and clear
    ''' still work.
    ''' </summary>
    Private isLocked As Boolean = False

    ''' <summary>
    ''' Adds an address with no display name, so ValueString is left as the label creates it and
    ''' ValueID is not set.
    ''' </summary>
    Public Sub addTo(ByVal adress As String)
        Try
            Dim newAdressLabel As drabetroUltraLabelMailAdress = New drabetroUltraLabelMailAdress()
            With newAdressLabel
                .UseAppStyling = False
                .AutoSize = True
                .Text = adress
                .Padding = New System.Drawing.Size(4, 2)
            End With
            With newAdressLabel.Appearance

            End With
            ' Controls.Add appends the label to the end of the collection, and SendToBack keeps it
            ' at the last index, so the loops that read the panel see addresses in the order they
            ' were added.
            Me.Panel1.Controls.Add(newAdressLabel)
            ' Both handlers must be attached to every label, because selection only happens
            ' through AdressLabel_Click.
            AddHandler newAdressLabel.DoubleClick, AddressOf AdressLabel_DoubleClick
            AddHandler newAdressLabel.Click, AddressOf AdressLabel_Click
            newAdressLabel.SendToBack()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the single-argument overload, but the alias is stored in ValueString and later
    ''' becomes the display name.
    ''' </summary>
    Public Sub addTo(ByVal adress As String, ByVal aliasname As String)
        Try
            Dim newAdressLabel As drabetroUltraLabelMailAdress = New drabetroUltraLabelMailAdress()
            With newAdressLabel
                .UseAppStyling = False
                .AutoSize = True
                .Text = adress
                .ValueString = aliasname
                .Padding = New System.Drawing.Size(4, 2)
            End With
            With newAdressLabel.Appearance

            End With
            Me.Panel1.Controls.Add(newAdressLabel)
            AddHandler newAdressLabel.DoubleClick, AddressOf AdressLabel_DoubleClick
            AddHandler newAdressLabel.Click, AddressOf AdressLabel_Click
            newAdressLabel.SendToBack()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Also stores ID in ValueID; only the copying overload reads it back, and neither collection
    ''' getter returns it.
    ''' </summary>
    Public Sub addTo(ByVal adress As String, ByVal aliasname As String, ByVal ID As Long)
        Try
            Dim newAdressLabel As drabetroUltraLabelMailAdress = New drabetroUltraLabelMailAdress()
            With newAdressLabel
                .UseAppStyling = False
                .AutoSize = True
                .Text = adress
                .ValueString = aliasname
                .ValueID = ID
                .Padding = New System.Drawing.Size(4, 2)
            End With
            With newAdressLabel.Appearance

            End With
            Me.Panel1.Controls.Add(newAdressLabel)
            AddHandler newAdressLabel.DoubleClick, AddressOf AdressLabel_DoubleClick
            AddHandler newAdressLabel.Click, AddressOf AdressLabel_Click
            newAdressLabel.SendToBack()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every label of another template into this one, keeping text, alias and ID, while this
    ''' panel's existing labels stay in place.
    ''' </summary>
    Public Sub addTo(ByVal template As sdsMailToTemplate)
        Dim counter As Integer
        Dim oldLabel As drabetroUltraLabelMailAdress
        Dim newAdressLabel As drabetroUltraLabelMailAdress
        Try
            With template.Panel1
                If .Controls.Count > 0 Then
                    For counter = 0 To .Controls.Count - 1
                        ' The cast throws if the other panel holds any other control type; the
                        ' catch then shows the message and stops, so labels copied before that
                        ' point remain.
                        oldLabel = CType(.Controls(counter), drabetroUltraLabelMailAdress)
                        newAdressLabel = New drabetroUltraLabelMailAdress()
                        With newAdressLabel
                            .UseAppStyling = False
                            .AutoSize = True
                            .Text = oldLabel.Text
                            .ValueString = oldLabel.ValueString
                            .ValueID = oldLabel.ValueID
                            .Padding = New System.Drawing.Size(4, 2)
                        End With
                        With newAdressLabel.Appearance

                        End With
                        Me.Panel1.Controls.Add(newAdressLabel)
                        AddHandler newAdressLabel.DoubleClick, AddressOf AdressLabel_DoubleClick
                        AddHandler newAdressLabel.Click, AddressOf AdressLabel_Click
                        newAdressLabel.SendToBack()
                    Next
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Converts each label into a drabetroMailAdress, with Text as the address and ValueString as
    ''' the display name.
    ''' </summary>
    Public Function getAdressCollection() As System.Collections.ObjectModel.Collection(Of drabetroMailAdress)
        Dim counter As Integer = 0
        Dim actAdresses As System.Collections.ObjectModel.Collection(Of drabetroMailAdress)
        Dim actAdr As drabetroMailAdress
        Dim actMailToLabel As drabetroUltraLabelMailAdress
        Try
            If Me.Panel1.Controls.Count > 0 Then
                actAdresses = New System.Collections.ObjectModel.Collection(Of drabetroMailAdress)
                For counter = 0 To Me.Panel1.Controls.Count - 1
                    actMailToLabel = CType(Me.Panel1.Controls(counter), drabetroUltraLabelMailAdress)
                    actAdr = New drabetroMailAdress
                    actAdr.Adress = actMailToLabel.Text
                    actAdr.DisplayName = actMailToLabel.ValueString
                    actAdresses.Add(actAdr)
                Next
                getAdressCollection = actAdresses
            Else
                ' An empty panel gives Nothing rather than an empty collection, so callers must
                ' check for Nothing, or call isNotEmpty first.
                getAdressCollection = Nothing
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            getAdressCollection = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds System.Net.Mail.MailAddress objects; the MailAddress constructor throws on a
    ''' malformed address, and then the whole result is Nothing after the message.
    ''' </summary>
    Public Function getAdressCollectionNet() As System.Collections.ObjectModel.Collection(Of System.Net.Mail.MailAddress)
        Dim i As Integer = 0
        Dim _MailAdressCollection As System.Collections.ObjectModel.Collection(Of System.Net.Mail.MailAddress)
        Dim _MailLabel As drabetroUltraLabelMailAdress
        Try
            If Me.Panel1.Controls.Count > 0 Then
                _MailAdressCollection = New System.Collections.ObjectModel.Collection(Of System.Net.Mail.MailAddress)
                For i = 0 To Me.Panel1.Controls.Count - 1
                    _MailLabel = CType(Me.Panel1.Controls(i), drabetroUltraLabelMailAdress)
                    ' In Visual Basic, a Nothing string also equals "", so a label that never got
                    ' an alias takes the one-argument constructor.
                    If _MailLabel.ValueString = "" Then
                        _MailAdressCollection.Add(New System.Net.Mail.MailAddress(_MailLabel.Text))
                    Else
                        _MailAdressCollection.Add(New System.Net.Mail.MailAddress(_MailLabel.Text, _MailLabel.ValueString))
                    End If

                Next
                getAdressCollectionNet = _MailAdressCollection
            Else
                getAdressCollectionNet = Nothing
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            getAdressCollectionNet = Nothing
        End Try
    End Function


    Private Sub AdressLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the highlight to the clicked label. The old label's border is made transparent, and
    ''' the new one gets an opaque dotted border.
    ''' </summary>
    Private Sub AdressLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not isLocked Then

                If Not IsNothing(activeLabel) Then
                    activeLabel.Appearance.BorderAlpha = Alpha.Transparent
                End If


                activeLabel = CType(sender, drabetroUltraLabelMailAdress)
                activeLabel.BorderStyleOuter = UIElementBorderStyle.Dotted

                activeLabel.Appearance.BorderAlpha = Alpha.Opaque
            End If
            ' Focus always goes to cmdDelete, even when locked, so that its KeyDown handler
            ' receives a following Delete key press.
            Me.cmdDelete.Focus()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Only the Delete key acts. The label is taken out of Panel1 before it is disposed, and
    ''' activeLabel is reset so a second press does nothing.
    ''' </summary>
    Private Sub cmdDelete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdDelete.KeyDown
        Try
            If Not isLocked Then
                If e.KeyCode = Keys.Delete Then
                    If Not IsNothing(activeLabel) Then
                        Me.Panel1.Controls.Remove(activeLabel)
                        activeLabel.Dispose()
                        activeLabel = Nothing
                    End If
                End If

            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the Delete key, for callers outside the control; it does nothing when
    ''' locked or when nothing is selected.
    ''' </summary>
    Public Sub deleteActiveAdress()
        Try
            If Not isLocked Then
                If Not IsNothing(activeLabel) Then
                    Me.Panel1.Controls.Remove(activeLabel)
                    activeLabel.Dispose()
                    activeLabel = Nothing
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    Public Sub clear()
        Try
            ' The children are copied to an array first, so disposing them does not change the
            ' collection being walked. With an empty panel, the bound is -1, which in Visual Basic
            ' gives an empty array, so the loop does not run.
            Dim removedLabels(Me.Panel1.Controls.Count - 1) As Control
            Me.Panel1.Controls.CopyTo(removedLabels, 0)
            Me.Panel1.Controls.Clear()
            For Each removedLabel As Control In removedLabels
                removedLabel.Dispose()
            Next
            ' Resets the selection, because the selected label has just been disposed; clear
            ' ignores isLocked.
            activeLabel = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Property locked() As Boolean
        Get
            Try
                Return isLocked
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                isLocked = value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Counts every child of Panel1, so it is True exactly when the collection getters return
    ''' something other than Nothing for that reason.
    ''' </summary>
    Public Function isNotEmpty() As Boolean
        Try
            Return (Me.Panel1.Controls.Count > 0)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function


End Class
