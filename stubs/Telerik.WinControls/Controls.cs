// Stand-in for Telerik UI for WinForms: the Rad controls, each a plain WinForms control.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.Enumerations;

namespace Telerik.WinControls.UI
{
    public partial class RadForm : Form, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public RadFormBehavior FormBehavior { get; set; }
        public ImageScaling IconScaling { get; set; }

        private FormCaptionButtons captionButtons;

        public FormCaptionButtons CustomCaptionButtons
        {
            get { return captionButtons ?? (captionButtons = new FormCaptionButtons(this)); }
        }

        /// <summary>Raised when the designer code ends its set-up of the form.</summary>
        public event EventHandler Initialized;

        public void BeginInit() { }

        public void EndInit()
        {
            Initialized?.Invoke(this, EventArgs.Empty);
        }
    }

    /// <summary>The buttons of a form's title bar, shown or hidden through the form's own settings.</summary>
    public partial class FormCaptionButtons
    {
        internal FormCaptionButtons(Form form)
        {
            HelpButton = new CaptionButton(v => form.HelpButton = v) { visible = form.HelpButton };
            MinimizeButton = new CaptionButton(v => form.MinimizeBox = v) { visible = form.MinimizeBox };
            SmallCloseButton = new CaptionButton(v => { });
        }

        public int ButtonsDistance { get; set; }
        public CaptionButton HelpButton { get; private set; }
        public CaptionButton MinimizeButton { get; private set; }
        public CaptionButton SmallCloseButton { get; private set; }
    }

    public partial class CaptionButton
    {
        private readonly Action<bool> apply;
        internal bool visible = true;

        internal CaptionButton(Action<bool> apply) { this.apply = apply; }

        public bool Visible
        {
            get { return visible; }
            set { visible = value; apply(value); }
        }
    }

    public partial class RadButton : Button, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public bool TextWrap { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadTextBox : TextBox, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public string NullText { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadLabel : Label, ISupportInitialize
    {
        public RadLabel() { AutoSize = true; }

        /// <summary>Markup text is shown without its tags.</summary>
        public override string Text
        {
            get { return base.Text; }
            set { base.Text = HtmlLikeText.ToPlain(value); }
        }

        public string ThemeName { get; set; }
        public ContentAlignment TextAlignment { get { return TextAlign; } set { TextAlign = value; } }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class StateChangedEventArgs : EventArgs
    {
        public StateChangedEventArgs(ToggleState toggleState) { ToggleState = toggleState; }
        public ToggleState ToggleState { get; private set; }
    }

    public delegate void StateChangedEventHandler(object sender, StateChangedEventArgs args);

    /// <summary>A check box whose check state is also its ToggleState.</summary>
    public partial class RadCheckBox : CheckBox, ISupportInitialize
    {
        public RadCheckBox() { AutoSize = true; }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }

        public event StateChangedEventHandler ToggleStateChanged;

        public ToggleState ToggleState
        {
            get
            {
                switch (CheckState)
                {
                    case CheckState.Checked: return ToggleState.On;
                    case CheckState.Indeterminate: return ToggleState.Indeterminate;
                    default: return ToggleState.Off;
                }
            }
            set
            {
                CheckState = value == ToggleState.On ? CheckState.Checked
                    : value == ToggleState.Indeterminate ? CheckState.Indeterminate : CheckState.Unchecked;
            }
        }

        // Mono's CheckBox raises only CheckedChanged when Checked is set, and both when CheckState is: each change is told once.
        private ToggleState toldState;

        protected override void OnCheckStateChanged(EventArgs e)
        {
            base.OnCheckStateChanged(e);
            TellToggleState();
        }

        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            TellToggleState();
        }

        private void TellToggleState()
        {
            if (ToggleState == toldState) return;
            toldState = ToggleState;
            ToggleStateChanged?.Invoke(this, new StateChangedEventArgs(ToggleState));
        }
    }

    public partial class RadRadioButton : RadioButton, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }

        public event StateChangedEventHandler ToggleStateChanged;

        public ToggleState ToggleState
        {
            get { return Checked ? ToggleState.On : ToggleState.Off; }
            set { Checked = value == ToggleState.On; }
        }

        public CheckState CheckState
        {
            get { return Checked ? CheckState.Checked : CheckState.Unchecked; }
            set { Checked = value == CheckState.Checked; }
        }

        public bool IsChecked { get { return Checked; } set { Checked = value; } }

        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            ToggleStateChanged?.Invoke(this, new StateChangedEventArgs(ToggleState));
        }
    }

    public partial class RadGroupBox : GroupBox, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public string HeaderText { get { return Text; } set { Text = value; } }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadPanel : Panel, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadSpinEditor : NumericUpDown
    {
        public string ThemeName { get; set; }
        public decimal? NullableValue { get { return Value; } set { if (value.HasValue) Value = value.Value; } }
        public RootRadElement RootElement { get; } = new RootRadElement();
    }

    public class RadDateTimePicker : DateTimePicker, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
        /// <summary>A value before the picker's first date (a time of day alone, as the Mailer's scheduler sets it) keeps its time on that date.</summary>
        public new DateTime Value
        {
            get { return base.Value; }
            set { base.Value = value < MinDate ? MinDate.Date + value.TimeOfDay : value; }
        }
    }

    public partial class RadPictureBox : PictureBox
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
    }

    /// <summary>A progress bar that shows its Text over the bar.</summary>
    public partial class RadProgressBar : ProgressBar, ISupportInitialize
    {
        public RadProgressBar()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);
        }

        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public int Value1 { get { return Value; } set { Value = value; Invalidate(); } }

        public override string Text
        {
            get { return base.Text; }
            set { base.Text = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var bounds = ClientRectangle;
            e.Graphics.FillRectangle(SystemBrushes.Control, bounds);
            int range = Maximum - Minimum;
            int filled = range <= 0 ? 0 : (int)((long)(bounds.Width - 2) * (Value - Minimum) / range);
            e.Graphics.FillRectangle(SystemBrushes.Highlight, bounds.X + 1, bounds.Y + 1, filled, bounds.Height - 2);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
            TextRenderer.DrawText(e.Graphics, Text, Font, bounds, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
        public void BeginInit() { }
        public void EndInit() { }
    }



    public partial class RadMenu : MenuStrip, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadMenuItem : RadItem
    {
        public RadMenuItem() { }
        public RadMenuItem(string text) { Text = text; }
    }

    /// <summary>A line between menu items.</summary>
    public partial class RadMenuSeparatorItem : RadItem
    {
        public RadMenuSeparatorItem() { Enabled = false; }

        public ContentAlignment TextAlignment { get { return TextAlign; } set { TextAlign = value; } }

        public override Size GetPreferredSize(Size constrainingSize)
        {
            return new Size(base.GetPreferredSize(constrainingSize).Width, 7);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            int y = Height / 2;
            e.Graphics.DrawLine(SystemPens.ControlDark, 28, y, Width - 2, y);
        }
    }

    public partial class RadContextMenu : ContextMenuStrip
    {
        public RadContextMenu() { }
        public RadContextMenu(IContainer container) : base(container) { }
        public string ThemeName { get; set; }
    }

    public partial class RadStatusStrip : StatusStrip, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
        public void SetSpring(ToolStripItem item, bool spring) { }
    }

    public partial class RadLabelElement : RadItem
    {
        public new Rectangle Bounds
        {
            get { return base.Bounds; }
            set { Size = value.Size; }
        }
    }

    public partial class RadButtonElement : RadItem
    {
    }



    public partial class RadTreeView : TreeView, ISupportInitialize
    {
        public int SpacingBetweenNodes { get; set; }
        public string ThemeName { get; set; }
        public RootRadElement RootElement { get; } = new RootRadElement();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadReminder : Component
    {
        public RadReminder() { }
        public RadReminder(IContainer container) { container?.Add(this); }
    }

}
