// Stand-in for Telerik UI for WinForms: base element/item classes, enums and the message box.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public enum ElementVisibility { Visible, Hidden, Collapsed }
    public enum RadDropDownStyle { DropDown = 0, DropDownList = 2 }
    public enum RadAutoSizeMode { Auto, FitToAvailableSize, WrapAroundChildren }
    public enum RadFormBehavior { Default, ChromeApplication }
    public enum ValueResetFlags { Local = 1 }

    /// <summary>Names a setting of an element, for ResetValue.</summary>
    public sealed class RadProperty { }

    public partial class RadElementCollection : System.Collections.ObjectModel.Collection<RadElement> { }

    /// <summary>A visual part of a control: holds the settings the designers make, and its child parts.</summary>
    public partial class RadElement
    {
        private readonly RadElementCollection children = new RadElementCollection();

        public string Name { get; set; }
        public virtual string Text { get; set; }
        public virtual ElementVisibility Visibility { get; set; }
        public Size MinSize { get; set; }
        public Padding Padding { get; set; }
        public Padding Margin { get; set; }
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Font Font { get; set; }
        public bool Enabled { get; set; } = true;
        public bool AutoSize { get; set; }
        public bool DrawFill { get; set; }
        public bool DrawBorder { get; set; }
        public object Tag { get; set; }
        public Color BackColor2 { get; set; }
        public Color BackColor3 { get; set; }
        public Color BackColor4 { get; set; }
        public bool StretchHorizontally { get; set; }
        public bool StretchVertically { get; set; }
        public RadAutoSizeMode AutoSizeMode { get; set; }
        public bool RightToLeft { get; set; }
        public ContentAlignment Alignment { get; set; }
        public bool CanFocus { get; set; }
        public bool UseCompatibleTextRendering { get; set; }
        public System.Drawing.Text.TextRenderingHint TextRenderingHint { get; set; }
        public System.Drawing.Text.TextRenderingHint DisabledTextRenderingHint { get; set; }

        public RadElementCollection Children { get { return children; } }

        public RadElement GetChildAt(int index)
        {
            return children[index];
        }

        /// <summary>Takes back a value set on this element; only the fore colour can be taken back here.</summary>
        public void ResetValue(RadProperty property, ValueResetFlags flags)
        {
            if (property == VisualElement.ForeColorProperty) ForeColor = Color.Empty;
        }
    }

    public partial class VisualElement : RadElement
    {
        public static readonly RadProperty ForeColorProperty = new RadProperty();
    }

    /// <summary>An item of a menu, status strip or command bar: a tool strip menu item.</summary>
    public partial class RadItem : ToolStripMenuItem
    {
        public ToolStripItemCollection Items { get { return DropDownItems; } }

        public ElementVisibility Visibility
        {
            get { return Available ? ElementVisibility.Visible : ElementVisibility.Collapsed; }
            set { Available = value == ElementVisibility.Visible; }
        }

        public Size MinSize { get; set; }
        public bool DrawText { get; set; } = true;
        public bool DrawFill { get; set; }
        public bool DrawBorder { get; set; }
        public bool TextWrap { get; set; }
        public bool StretchHorizontally { get; set; }
        public Color BackColor2 { get; set; }
        public Color BackColor3 { get; set; }
        public Color BackColor4 { get; set; }
        public bool UseCompatibleTextRendering { get; set; }
        public System.Drawing.Text.TextRenderingHint TextRenderingHint { get; set; }
        public System.Drawing.Text.TextRenderingHint DisabledTextRenderingHint { get; set; }
        public bool EnableRippleAnimation { get; set; }
        public bool DrawBackgroundImage { get; set; }

        /// <summary>What a strip shows for this item; itself unless a subclass hosts a control.</summary>
        internal virtual ToolStripItem StripItem { get { return this; } }
    }

    /// <summary>The settings of a control's root part.</summary>
    public partial class RootRadElement : RadElement
    {
        public bool ApplyShapeToControl { get; set; }
    }

    /// <summary>Text that starts with &lt;html&gt; carries markup: shown as plain text, one line per &lt;br&gt; or line break.</summary>
    internal static class HtmlLikeText
    {
        public static string ToPlain(string text)
        {
            if (text == null || !text.StartsWith("<html>", StringComparison.OrdinalIgnoreCase)) return text;
            text = System.Text.RegularExpressions.Regex.Replace(text, @"<br\s*/?>", "\n", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            text = System.Text.RegularExpressions.Regex.Replace(text, "<[^>]*>", "");
            return System.Net.WebUtility.HtmlDecode(text);
        }
    }

    public static partial class RadMessageBox
    {
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, RadMessageIcon icon)
        {
            return MessageBox.Show(text, caption, buttons, ToIcon(icon));
        }

        private static MessageBoxIcon ToIcon(RadMessageIcon icon)
        {
            switch (icon)
            {
                case RadMessageIcon.Info: return MessageBoxIcon.Information;
                case RadMessageIcon.Question: return MessageBoxIcon.Question;
                case RadMessageIcon.Exclamation: return MessageBoxIcon.Exclamation;
                case RadMessageIcon.Error: return MessageBoxIcon.Error;
                default: return MessageBoxIcon.None;
            }
        }
    }

    public enum RadMessageIcon { None, Info, Question, Exclamation, Error }
}

namespace Telerik.WinControls.Primitives
{
    public partial class LineShape : RadElement { }
}

namespace Telerik.WinControls.Enumerations
{
    public enum ToggleState { Off, On, Indeterminate }
    public enum WaitingBarStyles { Indeterminate, Throbber, Dash, LineRing, SegmentedRing, RotatingRings, FadingRing }
    public enum ImageScaling { None, SizeToFit }
}
