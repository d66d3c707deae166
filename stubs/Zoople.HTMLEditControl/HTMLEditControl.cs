// Stand-in for Zoople's HTMLEditControl: a plain editor (no HTML rendering) that holds the message's HTML
// as source text under a toolbar, with the members that the Mailer's designer and code call.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Zoople
{
    public class HTMLEditControl : UserControl
    {
        private readonly ToolStrip toolStrip = new ToolStrip();
        private readonly TextBox source = new TextBox();
        private bool settingDocument;

        public HTMLEditControl()
        {
            source.Multiline = true;
            source.ScrollBars = ScrollBars.Both;
            source.WordWrap = false;
            source.Dock = DockStyle.Fill;
            source.TextChanged += (s, e) => { if (!settingDocument) HTMLChanged?.Invoke(this, EventArgs.Empty); };
            toolStrip.Dock = DockStyle.Top;
            Controls.Add(source);
            Controls.Add(toolStrip);
            CodeEditor = new CodeEditorOptions(source);
        }

        // Raised when the user (or an insertion) changes the HTML; not when DocumentHTML is set from code.
        public event EventHandler HTMLChanged;

        public string DocumentHTML
        {
            get { return source.Text; }
            set
            {
                settingDocument = true;
                try { source.Text = value ?? ""; }
                finally { settingDocument = false; }
            }
        }

        // Inserts the text where the caret stands, replacing any selection.
        public void InsertAtCursor(string html)
        {
            source.SelectedText = html ?? "";
        }

        public void InsertHTMLElement(string tagName)
        {
            InsertAtCursor("<" + tagName + ">");
        }

        // The editor's toolbar; the Mailer appends its own buttons to it.
        public ToolStripItemCollection ToolStripItems
        {
            get { return toolStrip.Items; }
        }

        public Size ToolstripImageScalingSize
        {
            get { return toolStrip.ImageScalingSize; }
            set { toolStrip.ImageScalingSize = value; }
        }

        public bool EditingDisabled
        {
            get { return source.ReadOnly; }
            set { source.ReadOnly = value; }
        }

        public CodeEditorOptions CodeEditor { get; private set; }

        // Settings of a full editor that this stand-in only keeps.
        public bool AcceptsReturn { get; set; }
        public bool AllowDragInternal { get; set; }
        public bool AlwaysConvertNonASCIIChars { get; set; }
        public List<string> AvailableInlineStyles { get; set; }
        public string BaseURL { get; set; }
        public bool CleanMSWordHTMLOnPaste { get; set; }
        public string CSSText { get; set; }
        public bool EnableInlineSpelling { get; set; }
        public List<string> FontSizesList { get; set; }
        public List<string> FontsList { get; set; }
        public List<string> HiddenButtons { get; set; }
        public string ImageStorageLocation { get; set; }
        public bool InCodeView { get; set; }
        public string LanguageFile { get; set; }
        public string LicenceActivationKey { get; set; }
        public string LicenceKey { get; set; }
        public string LicenceKeyInlineSpelling { get; set; }
        public Hashtable SpellingAutoCorrectionList { get; set; }
        public bool UseParagraphAsDefault { get; set; }
        public int ZoomLevel { get; set; }

        public class CodeEditorOptions
        {
            private readonly TextBox source;

            internal CodeEditorOptions(TextBox source)
            {
                this.source = source;
            }

            public bool Enabled { get; set; }
            public bool Locked { get; set; }
            public int TabWidth { get; set; }

            public bool WordWrap
            {
                get { return source.WordWrap; }
                set { source.WordWrap = value; }
            }
        }
    }
}
