// Stand-in for the vendor's file dialog SDSFileExplorerDialog (a form in the global namespace with the nested
// types SDSTypeFileDialog, SDSTypeFile and CustomFileType), which can't be had. It shows the Windows Forms
// OpenFileDialog / SaveFileDialog with the file types the caller allows.
// Written from the callers SDSFileDialogManager.vb, Fkts.vb, frmStamm.3.vb and dlgZV.4.vb.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

public class SDSFileExplorerDialog : Form
{
    /// <summary>Open or save.</summary>
    public enum SDSTypeFileDialog
    {
        OpenDialog = 0,
        SaveDialog = 1
    }

    /// <summary>The file types the dialog offers.</summary>
    public enum SDSTypeFile
    {
        xml = 0,
        mdb = 1,
        customfilter = 2,
        all = 3
    }

    /// <summary>A file type of the caller's own: a name and an extension such as ".png".</summary>
    public class CustomFileType
    {
        public CustomFileType(string fileTypeName, string fileExtension)
        {
            FileTypeName = fileTypeName;
            FileExtension = fileExtension;
        }

        public string FileTypeName { get; set; }
        public string FileExtension { get; set; }
    }

    /// <summary>The file type chooser; Value is the chosen type (SDSTypeFile number, or position of a custom type).</summary>
    public class FileTypeCombo : ComboBox
    {
        public object Value { get; set; } = 0;
    }

    private SDSTypeFileDialog dialogType = SDSTypeFileDialog.OpenDialog;
    private string filter = "";
    private int filterIndex;
    private readonly List<int> typeValues = new List<int>();

    public SDSFileExplorerDialog() : this(Size.Empty) { }

    public SDSFileExplorerDialog(Size dialogSize)
    {
        if (!dialogSize.IsEmpty) Size = dialogSize;
        ComboFileType = new FileTypeCombo();
        TextEditorSave = new TextBox();
        FileName = "";
    }

    /// <summary>The chosen file type (see FileTypeCombo.Value).</summary>
    public FileTypeCombo ComboFileType { get; private set; }

    /// <summary>The proposed file name of a save dialog.</summary>
    public TextBox TextEditorSave { get; private set; }

    /// <summary>The chosen file, after OK.</summary>
    public string FileName { get; set; }

    public void InitializeDialog(SDSTypeFileDialog typ)
    {
        InitializeDialog(typ, 0, SDSTypeFile.all);
    }

    public void InitializeDialog(SDSTypeFileDialog typ, params SDSTypeFile[] types)
    {
        InitializeDialog(typ, 0, types);
    }

    public void InitializeDialog(SDSTypeFileDialog typ, int startFilterIndex, params SDSTypeFile[] types)
    {
        dialogType = typ;
        typeValues.Clear();
        var parts = new List<string>();
        if (types == null || types.Length == 0) types = new[] { SDSTypeFile.all };
        foreach (var t in types)
        {
            parts.Add(FilterOf(t));
            typeValues.Add((int)t);
        }
        filter = string.Join("|", parts);
        filterIndex = startFilterIndex;
    }

    public void InitializeDialog(SDSTypeFileDialog typ, params CustomFileType[] types)
    {
        InitializeDialog(typ, 0, types);
    }

    public void InitializeDialog(SDSTypeFileDialog typ, int startFilterIndex, params CustomFileType[] types)
    {
        dialogType = typ;
        typeValues.Clear();
        var parts = new List<string>();
        if (types != null)
        {
            for (int i = 0; i < types.Length; i++)
            {
                string ext = types[i].FileExtension ?? "";
                parts.Add(types[i].FileTypeName + " (*" + ext + ")|*" + ext);
                typeValues.Add(i);
            }
        }
        if (parts.Count == 0) { parts.Add(FilterOf(SDSTypeFile.all)); typeValues.Add(0); }
        filter = string.Join("|", parts);
        filterIndex = startFilterIndex;
    }

    /// <summary>A filter of the caller's own: a pattern ("*.txt" or a Windows Forms filter) and its caption.</summary>
    public void InitializeDialog(SDSTypeFileDialog typ, string customFilter, string customCaption)
    {
        dialogType = typ;
        typeValues.Clear();
        typeValues.Add((int)SDSTypeFile.customfilter);
        if (string.IsNullOrEmpty(customFilter)) filter = FilterOf(SDSTypeFile.all);
        else if (customFilter.Contains("|")) filter = customFilter;
        else filter = (string.IsNullOrEmpty(customCaption) ? customFilter : customCaption + " (" + customFilter + ")") + "|" + customFilter;
        filterIndex = 0;
    }

    private static string FilterOf(SDSTypeFile t)
    {
        switch (t)
        {
            case SDSTypeFile.xml: return "XML-Dateien (*.xml)|*.xml";
            case SDSTypeFile.mdb: return "Access-Datenbanken (*.mdb)|*.mdb";
            default: return "Alle Dateien (*.*)|*.*";
        }
    }

    public new DialogResult ShowDialog()
    {
        return ShowDialog(null);
    }

    /// <summary>Shows the system dialog; on OK FileName and ComboFileType.Value are set.</summary>
    public new DialogResult ShowDialog(IWin32Window owner)
    {
        FileDialog dlg;
        if (dialogType == SDSTypeFileDialog.SaveDialog)
        {
            var sfd = new SaveFileDialog();
            sfd.FileName = TextEditorSave.Text ?? "";
            dlg = sfd;
        }
        else
        {
            dlg = new OpenFileDialog();
        }
        using (dlg)
        {
            if (!string.IsNullOrEmpty(Text)) dlg.Title = Text;
            dlg.Filter = filter;
            int count = typeValues.Count;
            dlg.FilterIndex = (filterIndex >= 0 && filterIndex < count ? filterIndex : 0) + 1;
            DialogResult r = owner == null ? dlg.ShowDialog() : dlg.ShowDialog(owner);
            if (r == DialogResult.OK)
            {
                FileName = dlg.FileName;
                int pos = dlg.FilterIndex - 1;
                ComboFileType.Value = pos >= 0 && pos < count ? typeValues[pos] : (count > 0 ? typeValues[0] : 0);
                if (dialogType == SDSTypeFileDialog.SaveDialog) TextEditorSave.Text = System.IO.Path.GetFileName(FileName);
            }
            DialogResult = r;
            return r;
        }
    }
}
