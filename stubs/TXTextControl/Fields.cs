// Stands in for TX Text Control (TXTextControl): text fields and application fields, the placeholders the program fills.
// A field is a range of the document text; its Text reads and writes that range. Fields survive save and load (see TxIO).
using System;
using System.Collections;
using System.Collections.Generic;

namespace TXTextControl
{
    public class TextField : TxAnchor
    {
        internal string PendingText;

        public TextField() { PendingText = ""; Name = ""; }
        public TextField(string text) { PendingText = text ?? ""; Name = ""; }

        public string Name { get; set; }
        public int ID { get; set; }
        public bool ShowActivated { get; set; }
        public bool Editable { get; set; } = true;
        public bool Deleteable { get; set; } = true;
        public bool DoubledInputPosition { get; set; }
        public object Tag { get; set; }

        /// <summary>The field's text (line breaks as CR LF); setting it replaces the text in the document.</summary>
        public string Text
        {
            get
            {
                if (Doc == null) return PendingText ?? "";
                return Doc.Sub(Start0, Len).Replace("\n", "\r\n");
            }
            set
            {
                if (Doc == null) { PendingText = value ?? ""; return; }
                int n;
                Doc.NoChanged++;   // text set from code raises no TextControl.Changed
                try { n = Doc.Replace(Start0, Len, value ?? "", this); }
                finally { Doc.NoChanged--; }
                Len = n;
                PendingText = value ?? "";
            }
        }

        /// <summary>1-based position of the field's first character.</summary>
        public int Start { get { return Doc == null ? 0 : Start0 + 1; } }
        public int Length { get { return Doc == null ? (PendingText ?? "").Length : Len; } }

        /// <summary>Moves the caret to the field and scrolls it into view.</summary>
        public void ScrollTo()
        {
            if (Doc == null) return;
            Doc.Box.Select(Start0, 0);
            try { Doc.Box.ScrollToCaret(); } catch { }
        }

        public override string ToString() { return Name; }
    }

    /// <summary>A field of a given type (e.g. MERGEFIELD) with parameters, kept like a text field.</summary>
    public class ApplicationField : TextField
    {
        public ApplicationField() { }
        public ApplicationField(ApplicationFieldFormat format, string typeName, string text, string[] parameters) : base(text)
        {
            Format = format;
            TypeName = typeName ?? "";
            Parameters = parameters ?? new string[0];
            if (Parameters.Length > 0) Name = Parameters[0];
        }
        public ApplicationField(string typeName, string text, string[] parameters) : this(ApplicationFieldFormat.MSWord, typeName, text, parameters) { }
        public ApplicationFieldFormat Format { get; set; }
        public string TypeName { get; set; } = "";
        public string[] Parameters { get; set; } = new string[0];
        public bool HighlightMode { get; set; }
    }

    public enum ApplicationFieldFormat { MSWord = 0, Heiler = 1 }

    /// <summary>The text fields of a document part (application fields excluded).</summary>
    public class TextFieldCollection : IEnumerable
    {
        internal readonly TxDocument Doc;
        internal TextFieldCollection(TxDocument doc) { Doc = doc; }

        protected virtual bool Takes(TextField f) { return !(f is ApplicationField) && !(f is PageNumberField); }

        List<TextField> Items()
        {
            var l = new List<TextField>();
            foreach (var f in Doc.Fields) if (Takes(f)) l.Add(f);
            return l;
        }

        public int Count { get { return Items().Count; } }

        /// <summary>Inserts the field at the caret (replacing the selection); the caret goes behind it.</summary>
        public bool Add(TextField textField)
        {
            if (textField == null || textField.Doc != null) return false;
            int s = Doc.Box.SelectionStart;
            Doc.AddField(textField, s, Doc.Box.SelectionLength);
            Doc.Box.Select(textField.Start0 + textField.Len, 0);
            if (Doc.Owner != null) Doc.Owner.RaiseTextFieldCreated(textField);
            return true;
        }

        /// <summary>Removes the field together with its text.</summary>
        public bool Remove(TextField textField) { return Remove(textField, false); }

        /// <summary>Removes the field; keepText leaves its text in the document.</summary>
        public bool Remove(TextField textField, bool keepText)
        {
            if (textField == null || textField.Doc != Doc || !Doc.Fields.Contains(textField)) return false;
            string text = textField.Text;
            Doc.Fields.Remove(textField);
            if (!keepText) Doc.Replace(textField.Start0, textField.Len, "", textField);
            textField.Doc = null;
            textField.PendingText = text;
            if (Doc.Owner != null) Doc.Owner.RaiseTextFieldDeleted(textField);
            return true;
        }

        public void Clear(bool keepText)
        {
            foreach (var f in Items()) Remove(f, keepText);
        }

        /// <summary>The field at the caret, or Nothing.</summary>
        public TextField GetItem()
        {
            var f = Doc.FieldAt(Doc.Box.SelectionStart);
            return f != null && Takes(f) ? f : null;
        }

        /// <summary>The field with this ID, or Nothing.</summary>
        public TextField GetItem(int id)
        {
            foreach (var f in Items()) if (f.ID == id) return f;
            return null;
        }

        public IEnumerator GetEnumerator() { return Items().GetEnumerator(); }
    }

    /// <summary>The application fields (merge fields) of a document part.</summary>
    public class ApplicationFieldCollection : TextFieldCollection
    {
        internal ApplicationFieldCollection(TxDocument doc) : base(doc) { }
        protected override bool Takes(TextField f) { return f is ApplicationField; }
        public bool Add(ApplicationField field) { return base.Add(field); }
        public bool Remove(ApplicationField field) { return base.Remove(field, false); }
        public bool Remove(ApplicationField field, bool keepText) { return base.Remove(field, keepText); }
        public new ApplicationField GetItem() { return base.GetItem() as ApplicationField; }
        public new ApplicationField GetItem(int id) { return base.GetItem(id) as ApplicationField; }
    }
}
