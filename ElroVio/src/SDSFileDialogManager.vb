' Shows a file open or save prompt and records what the user picked. Each call uses either
' SDSFileExplorerDialog or the standard Windows Forms OpenFileDialog or SaveFileDialog, depending
' on the private SDS flag. Every show overload builds a new dialog and sets up its type choices
' from SDSTypeFile values, CustomFileType entries or raw filter strings. It then shows the dialog,
' optionally owned by a form, and on OK copies the path into Value and the chosen type into
' SelectedTypeIndex. Callers read these results afterwards through FileName, SelectedFilterIndex
' and SelectedFilterIndexToType, and a cancelled prompt leaves them as they were. Exceptions are
' reported through Stg.sdsMessage and come back as DialogResult.No, the same value a cancel
' returns.
Imports System.Windows.Forms


''' <summary>
''' An instance keeps only the outcome of its latest prompt. Each call on the custom path replaces
''' SDSO, and an accepted prompt overwrites Value and, except in the raw filter string overloads,
''' SelectedTypeIndex.
''' </summary>
Public Class SDSFileDialogManager
    ''' <summary>
    ''' Picks the path for every show method: True builds an SDSFileExplorerDialog, False builds the
    ''' standard Windows Forms OpenFileDialog or SaveFileDialog.
    ''' </summary>
    Private SDS As Boolean
    ''' <summary>
    ''' Path from the last accepted prompt, returned by the FileName getter. It is written only
    ''' after ShowDialog returns OK, so a cancelled prompt keeps the earlier path. Inside the
    ''' FileName setter, the parameter with the same name hides this field.
    ''' </summary>
    Private Value As String
    ''' <summary>
    ''' Type chosen in the last accepted prompt, read through SelectedFilterIndex and
    ''' SelectedFilterIndexToType. Its meaning depends on the overload that stored it. On the custom
    ''' path it is ComboFileType.Value. On the standard path it is an SDSTypeFile value for the
    ''' SDSTypeFile overloads, a zero-based position for the CustomFileType overloads, and the raw
    ''' one-based FilterIndex for the overloads with no type list.
    ''' </summary>
    Private SelectedTypeIndex As Integer
    ''' <summary>
    ''' Custom dialog from the most recent call that took the SDS path. Each such call replaces it
    ''' with a new instance, and it stays referenced after the method returns.
    ''' </summary>
    Private SDSO As SDSFileExplorerDialog
    ''' <summary>
    ''' Proposed file name for the save prompts, set through the FileName property. It seeds
    ''' TextEditorSave.Text on the custom path and SaveFileDialog.FileName on the standard path. The
    ''' open prompts do not read it.
    ''' </summary>
    Private SaveAs As String
    ''' <summary>
    ''' Filter fragments indexed by SDSTypeFile value in SystemDialogFilter. The entries are joined
    ''' with a bar, so each one must be a complete description and pattern pair for the combined
    ''' string to be a valid Filter. The array also needs an element at every enum value passed in.
    ''' </summary>
    Private strFT() As String
    ''' <summary>
    ''' Size passed to each new SDSFileExplorerDialog; the standard dialogs ignore it. A change
    ''' affects only dialogs created afterwards.
    ''' </summary>
    Public DialogFormSize As System.Drawing.Size
    '$$ OpenFileDialog
    Public Function showOpenFileDialog() As System.Windows.Forms.DialogResult
        ' Open prompt with no type list. On OK it stores the path and the chosen type and returns
        ' OK; any other dialog result, or an exception, gives No.
        Try
            If SDS Then
                ' Builds a new custom dialog on every call at DialogFormSize and keeps it in SDSO,
                ' replacing the previous one.
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    ' Every overload calls InitializeDialog before ShowDialog. Here it gets only
                    ' the open mode, with no type list or filter.
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' ComboFileType.Value is stored as is, without the one-based to zero-based
                        ' adjustment the standard path applies.
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        ' Any non-OK result, such as Cancel, is reported as No, so callers should
                        ' test for OK rather than for Cancel.
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                ' No Filter is set, so the user cannot switch filters and FilterIndex keeps its
                ' default of 1.
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' Stores FilterIndex without subtracting one, unlike the typed overloads;
                        ' with no filter the stored value is 1.
                        SelectedTypeIndex = .FilterIndex
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            ' Errors from building, initialising or showing the dialog appear in an OK-only
            ' message via Stg.sdsMessage and become No. The return value alone therefore cannot
            ' tell a failure from a cancel.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Open prompt limited to the given SDSTypeFile values. On the standard path the list becomes
    ''' the Filter string, and the entry the user picks is mapped back to its SDSTypeFile value.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    ' The custom dialog receives the SDSTypeFile list directly; SystemDialogFilter
                    ' and strFT are used only on the standard path.
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, FileTypesAllowed)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    ' Filter entries follow the order of FileTypesAllowed, and the lookup below
                    ' relies on that: one-based filter N is FileTypesAllowed(N - 1). If the first
                    ' element is SDSTypeFile.all, the Filter is empty.
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        ' Maps the one-based FilterIndex back to the enum. Example: with types {A,
                        ' B}, if the user picks the second filter, FilterIndex is 2 and
                        ' FileTypesAllowed(1) = B is stored. With the empty Filter from
                        ' SDSTypeFile.all, FilterIndex stays 1 and all is stored. This runs before
                        ' Value is set, so if the lookup throws, Value keeps its earlier path and
                        ' the result is No.
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Same as the previous overload, but preselects a filter. StartFilterIndex is zero-based; it
    ''' goes unchanged to the custom dialog and is shifted by one for the standard dialog.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, StartFilterIndex, FileTypesAllowed)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    ' FileDialog.FilterIndex is one-based, hence the +1: StartFilterIndex 0
                    ' selects the first filter and 2 selects the third. The index chosen on close
                    ' is read back through the same FileTypesAllowed lookup.
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Open prompt with caller-defined name and extension pairs. On the standard path the stored
    ''' type is the zero-based position of the chosen entry in CustomFileType, not an SDSTypeFile
    ''' value.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, CustomFileType)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    ' Produces one "Name (*ext)|*ext" pair per CustomFileType, in argument order.
                    .Filter = SystemDialogFilter(CustomFileType)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' Example: with three custom types, if the user picks the third filter,
                        ' FilterIndex is 3 and 2 is stored, which indexes CustomFileType directly.
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Custom-type open prompt with a preselected, zero-based start filter.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, StartFilterIndex, CustomFileType)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(CustomFileType)
                    ' StartFilterIndex 1 sets FilterIndex 2, the second custom entry. If the user
                    ' keeps it, the stored index comes back as 1.
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Open prompt for callers that supply ready-made filters. CustomFilterSDS and CustomCaptionSDS
    ''' go to the custom dialog, and CustomFilterSys is used word for word as the standard Filter.
    ''' SelectedTypeIndex is not updated, so SelectedFilterIndex keeps the value from an earlier
    ''' prompt.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal CustomFilterSDS As String, ByVal CustomCaptionSDS As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, CustomFilterSDS, CustomCaptionSDS)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    ' Assigned without checks. FileDialog.Filter throws ArgumentException for a
                    ' string that is not made of description|pattern pairs, and the Catch turns
                    ' that into a message and No.
                    .Filter = CustomFilterSys
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    '$$ OpenFileDialog_OwnerForm
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form) As System.Windows.Forms.DialogResult
        ' Owner-form version of the parameterless open prompt. Both dialog kinds are shown modal
        ' to OwnerForm; the flow and the stored values are the same.
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog)
                    ' Passing OwnerForm makes that form the dialog's owner instead of the
                    ' currently active window.
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' Raw one-based FilterIndex, as in the unowned version; with no Filter set
                        ' it is 1.
                        SelectedTypeIndex = .FilterIndex
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version of the SDSTypeFile open prompt.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        ' Same mapping as the unowned version: FilterIndex N picks
                        ' FileTypesAllowed(N - 1). A failed lookup leaves Value unchanged and
                        ' returns No.
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version with a zero-based start filter over SDSTypeFile values.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, StartFilterIndex, FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    ' Converts the zero-based start position to the one-based FilterIndex.
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version of the custom-type open prompt.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, CustomFileType)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(CustomFileType)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' Zero-based position within CustomFileType, not an SDSTypeFile value.
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version with a preselected custom type; StartFilterIndex 0 means the first entry.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, StartFilterIndex, CustomFileType)
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    .Filter = SystemDialogFilter(CustomFileType)
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog(OwnerForm) = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version of the raw-filter open prompt; SelectedTypeIndex is left as it was.
    ''' </summary>
    Public Function showOpenFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal CustomFilterSDS As String, ByVal CustomCaptionSDS As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.OpenDialog, CustomFilterSDS, CustomCaptionSDS)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim OFD As New System.Windows.Forms.OpenFileDialog
                With OFD
                    ' Used word for word, so it must already be a valid Filter string.
                    .Filter = CustomFilterSys
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    '$$ SaveFileDialog
    Public Function showSaveFileDialog() As System.Windows.Forms.DialogResult
        ' Save prompt with no type list. The proposed name comes from SaveAs, set earlier through
        ' the FileName property. The other save overloads match their open counterparts in filters
        ' and stored values, and each also seeds SaveAs.
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    ' Seeds the proposed name before InitializeDialog and ShowDialog run. If
                    ' FileName was never set, SaveAs still holds the field's default, Nothing.
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog)
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    ' Proposes SaveAs as the initial name in the standard save dialog.
                    .FileName = SaveAs
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' One-based FilterIndex stored unchanged, as in the parameterless open
                        ' prompt.
                        SelectedTypeIndex = .FilterIndex
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Save prompt limited to SDSTypeFile values, with SaveAs as the proposed name.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, FileTypesAllowed)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' FilterIndex N maps to FileTypesAllowed(N - 1). The lookup runs before
                        ' Value is assigned, so a throw leaves the old path in place.
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Save prompt over SDSTypeFile values with a zero-based start filter.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, StartFilterIndex, FileTypesAllowed)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    ' Example: StartFilterIndex 0 preselects the first type in FileTypesAllowed.
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Save prompt over custom name and extension pairs. On the standard path SelectedTypeIndex
    ''' ends up as a zero-based position in CustomFileType.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, CustomFileType)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(CustomFileType)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Save prompt over custom types with a preselected, zero-based start filter.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, StartFilterIndex, CustomFileType)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(CustomFileType)
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        ' FilterIndex 2 on close stores 1, the second CustomFileType entry.
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Save prompt with raw filters. Like its open counterpart, it stores only the path.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal CustomFilterSDS As String, ByVal CustomCaptionSDS As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, CustomFilterSDS, CustomCaptionSDS)
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    ' Used word for word as the Filter. A malformed string makes the setter throw,
                    ' and the method shows the message and returns No.
                    .Filter = CustomFilterSys
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form version of the parameterless save prompt.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form save prompt over SDSTypeFile values.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form save prompt over SDSTypeFile values with a zero-based start filter.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal StartFilterIndex As Integer, ByVal ParamArray FileTypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, StartFilterIndex, FileTypesAllowed)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .ComboFileType.Value
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(FileTypesAllowed)
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = FileTypesAllowed(.FilterIndex - 1)
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form save prompt over custom types.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, CustomFileType)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(CustomFileType)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form save prompt over custom types with a preselected filter.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal StartFilterIndex As Integer, ByVal ParamArray CustomFileType() As SDSFileExplorerDialog.CustomFileType) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, StartFilterIndex, CustomFileType)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        SelectedTypeIndex = .ComboFileType.Value
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = SystemDialogFilter(CustomFileType)
                    .FilterIndex = StartFilterIndex + 1
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        SelectedTypeIndex = .FilterIndex - 1
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Owner-form save prompt with raw filters; on OK only Value is updated.
    ''' </summary>
    Public Function showSaveFileDialog(ByVal OwnerForm As System.Windows.Forms.Form, ByVal CustomFilterSDS As String, ByVal CustomCaptionSDS As String, ByVal CustomFilterSys As String) As System.Windows.Forms.DialogResult
        Try
            If SDS Then
                SDSO = New SDSFileExplorerDialog(DialogFormSize)
                With SDSO
                    .TextEditorSave.Text = SaveAs
                    .InitializeDialog(SDSFileExplorerDialog.SDSTypeFileDialog.SaveDialog, CustomFilterSDS, CustomCaptionSDS)
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            Else
                Dim SFD As New System.Windows.Forms.SaveFileDialog
                With SFD
                    .FileName = SaveAs
                    .Filter = CustomFilterSys
                    If .ShowDialog(OwnerForm) = Windows.Forms.DialogResult.OK Then
                        Value = .FileName
                        Return System.Windows.Forms.DialogResult.OK
                    Else
                        Return System.Windows.Forms.DialogResult.No
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return System.Windows.Forms.DialogResult.No
        End Try
    End Function
    ''' <summary>
    ''' Builds a standard-dialog Filter from SDSTypeFile values by joining their strFT entries with
    ''' a bar, in argument order. Example: types {A, B} give strFT(A) &amp; "|" &amp; strFT(B), so
    ''' filter 1 is A and filter 2 is B, which matches the callers' FileTypesAllowed lookup. An
    ''' empty list returns an empty string.
    ''' </summary>
    Private Function SystemDialogFilter(ByVal ParamArray TypesAllowed() As SDSFileExplorerDialog.SDSTypeFile) As String
        Try
            If TypesAllowed.Length > 0 Then
                Dim strResult As String = String.Empty
                ' When the first element is SDSTypeFile.all, the result is empty and the standard
                ' dialog is unfiltered; any later elements are ignored. SDSTypeFile.all in a later
                ' position is looked up in strFT like any other value.
                If TypesAllowed(0) = SDSFileExplorerDialog.SDSTypeFile.all Then
                    strResult = ""
                Else
                    For i As Integer = 0 To TypesAllowed.Length - 1
                        If i = 0 Then
                            ' The enum value itself is the strFT index.
                            strResult = strFT(TypesAllowed(i))
                        Else
                            ' Chr(&H7C) is the vertical bar that separates the parts of a
                            ' FileDialog Filter. It goes only between entries, never before the
                            ' first one.
                            strResult &= Chr(&H7C) & strFT(TypesAllowed(i))
                        End If
                    Next
                End If
                Return strResult
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ' An enum value outside the bounds of strFT lands here. The message is shown and an
            ' empty filter is returned, so the caller's dialog still opens, unfiltered.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds a Filter from CustomFileType entries, one description and pattern pair each, in
    ''' argument order, so filter N matches CustomFileType(N - 1). An empty list returns an empty
    ''' string.
    ''' </summary>
    Private Function SystemDialogFilter(ByVal ParamArray CustomTypes() As SDSFileExplorerDialog.CustomFileType) As String
        Try
            If CustomTypes.Length > 0 Then
                Dim strResult As String = String.Empty
                For i As Integer = 0 To CustomTypes.Length - 1
                    ' Example: FileTypeName "Text" and FileExtension ".txt" give "Text
                    ' (*.txt)|*.txt". The extension is appended right after the asterisk, so it
                    ' needs its leading dot to form the usual pattern; "txt" would give "*txt".
                    Dim strTemp As String = CustomTypes(i).FileTypeName & " (*" & CustomTypes(i).FileExtension & ")" & Chr(&H7C) & "*" & CustomTypes(i).FileExtension
                    If i = 0 Then
                        strResult = strTemp
                    Else
                        ' Adding a second entry "Data" with ".csv" makes the result "Text
                        ' (*.txt)|*.txt|Data (*.csv)|*.csv".
                        strResult &= Chr(&H7C) & strTemp
                    End If
                Next
                Return strResult
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ' On an error the message is shown and an empty string is returned, so the caller's
            ' dialog opens unfiltered.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return String.Empty

        End Try
    End Function
    ''' <summary>
    ''' The getter and setter use different fields. The getter returns the last accepted path
    ''' (Value), while the setter stores the proposed name for the next save prompt (SaveAs).
    ''' Setting it therefore does not change what the getter returns until a prompt is accepted.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return Value
        End Get
        Set(ByVal Value As String)
            ' Here Value is the setter's parameter, which hides the field of the same name, so
            ' only SaveAs is written.
            SaveAs = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns SelectedTypeIndex as stored; its meaning depends on the last overload that stored
    ''' it. Before any accepted prompt it is 0.
    ''' </summary>
    Public ReadOnly Property SelectedFilterIndex() As Integer
        Get
            Try
                Return SelectedTypeIndex
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
                Return -1
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Casts the stored number straight to SDSTypeFile without a range check. The result names the
    ''' chosen type only when the number is itself an SDSTypeFile value, as the SDSTypeFile
    ''' overloads store on the standard path. A zero-based CustomFileType position or a raw
    ''' FilterIndex is cast in the same way.
    ''' </summary>
    Public ReadOnly Property SelectedFilterIndexToType() As SDSFileExplorerDialog.SDSTypeFile
        Get
            Try
                Return CType(SelectedTypeIndex, SDSFileExplorerDialog.SDSTypeFile)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
                ' customfilter is returned if the conversion raises an exception.
                Return SDSFileExplorerDialog.SDSTypeFile.customfilter
            End Try
        End Get
    End Property

End Class
