// Stand-in for Telerik UI for WinForms: the plain controls, menu items and dialogs, as thin
// subclasses of Windows Forms controls with only the members Poomsae Checkin uses.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public enum ElementVisibility { Visible, Collapsed }

    /// <summary>A menu or status strip item.</summary>
    public class RadItem : ToolStripMenuItem
    {
        public RadItem() { DoubleClickEnabled = true; }
        public ElementVisibility Visibility
        {
            get => Available ? ElementVisibility.Visible : ElementVisibility.Collapsed;
            set => Available = value == ElementVisibility.Visible;
        }
        /// <summary>
        /// Setting Bounds here changes only the size and keeps the item's place, whereas Telerik's
        /// element takes the new location too.
        /// </summary>
        public new Rectangle Bounds { get => base.Bounds; set => Size = value.Size; }
        public bool UseCompatibleTextRendering { get; set; }
    }

    /// <summary>Size limits of a control, as its root element holds them.</summary>
    public class RootRadElement
    {
        readonly Control owner;
        internal RootRadElement(Control owner) { this.owner = owner; }
        public Size MinSize { get => owner.MinimumSize; set => owner.MinimumSize = value; }
        public Size MaxSize { get => owner.MaximumSize; set => owner.MaximumSize = value; }
        public bool ApplyShapeToControl { get; set; }
    }
}

namespace Telerik.WinControls.Themes
{
    /// <summary>
    /// An empty component, so no theme is drawn; the ThemeName properties in this file are only
    /// stored, unlike Telerik, which styles controls by theme name.
    /// </summary>
    public class MaterialTheme : Component { }
}

namespace Telerik.WinControls.UI.Data
{
    public class PositionChangedEventArgs : EventArgs
    {
        public PositionChangedEventArgs(int position) { Position = position; }
        public int Position { get; }
    }
}

namespace Telerik.WinControls.UI
{
    using Telerik.WinControls.UI.Data;

    public class RadForm : Form, ISupportInitialize
    {
        public string ThemeName { get; set; }
        public RootRadElement RootElement => new RootRadElement(this);
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadButton : Button, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadLabel : Label, ISupportInitialize
    {
        public RadLabel() { AutoSize = true; }
        public ContentAlignment TextAlignment { get => TextAlign; set => TextAlign = value; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadTextBox : TextBox, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadPanel : Panel, ISupportInitialize
    {
        public string ThemeName { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    /// <summary>A panel whose PanelContainer scrolls the controls put in it.</summary>
    public class RadScrollablePanel : Panel, ISupportInitialize
    {
        public RadScrollablePanel() { Controls.Add(PanelContainer); }
        public Panel PanelContainer { get; } = new Panel { Dock = DockStyle.Fill, AutoScroll = true };
        public string ThemeName { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadMenu : MenuStrip, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadMenuItem : RadItem { }

    public class RadMenuButtonItem : RadItem
    {
        /// <summary>
        /// Stored only and never used for sizing, unlike Telerik, where DefaultSize gives the
        /// element its size.
        /// </summary>
        public new Size DefaultSize { get; set; }
        /// <summary>False leaves the item blank, though it still takes its place and its clicks.</summary>
        public bool ShouldPaint { get; set; } = true;
        protected override void OnPaint(PaintEventArgs e)
        {
            if (ShouldPaint) base.OnPaint(e);
        }
    }

    /// <summary>A button that drops its Items down as a menu when clicked.</summary>
    public class RadDropDownButton : Button, ISupportInitialize
    {
        readonly ContextMenuStrip menu = new ContextMenuStrip();
        public ToolStripItemCollection Items => menu.Items;
        /// <summary>
        /// ShowArrow and SvgImageXml are only stored, so no arrow or SVG image is drawn, unlike
        /// Telerik.
        /// </summary>
        public bool ShowArrow { get; set; }
        public string SvgImageXml { get; set; }
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            menu.Show(this, 0, Height);
        }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadListDataItem
    {
        public RadListDataItem(string text, object value) { Text = text; Value = value; }
        public string Text { get; }
        public object Value { get; }
        public override string ToString() => Text;
    }

    /// <summary>A list of RadListDataItem; SelectedIndexChanged also fires when code sets the index.</summary>
    public class RadDropDownList : ComboBox, ISupportInitialize
    {
        public bool DropDownAnimationEnabled { get; set; }
        /// <summary>
        /// Read-only here, unlike Telerik, where setting SelectedValue selects the matching item;
        /// it gives null when the selection is not a RadListDataItem.
        /// </summary>
        public new object SelectedValue => (SelectedItem as RadListDataItem)?.Value;
        /// <summary>An index past the end of the list is ignored.</summary>
        public override int SelectedIndex
        {
            get => base.SelectedIndex;
            set { if (value < Items.Count) base.SelectedIndex = value; }
        }
        public new event EventHandler<PositionChangedEventArgs> SelectedIndexChanged;
        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            SelectedIndexChanged?.Invoke(this, new PositionChangedEventArgs(SelectedIndex));
        }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public enum BrowseEditorDialogType { FolderBrowserDialog }

    /// <summary>A text box for a folder with a button that browses for it.</summary>
    public class RadBrowseEditor : UserControl, ISupportInitialize
    {
        readonly TextBox box = new TextBox { Dock = DockStyle.Fill };
        public RadBrowseEditor()
        {
            var browse = new Button { Dock = DockStyle.Right, Width = 30, Text = "..." };
            Controls.Add(box);
            Controls.Add(browse);
            box.TextChanged += (s, e) => ValueChanged?.Invoke(this, e);
            browse.Click += (s, e) =>
            {
                using (var dialog = new FolderBrowserDialog { SelectedPath = Value })
                    if (dialog.ShowDialog(this) == DialogResult.OK) Value = dialog.SelectedPath;
            };
        }
        public event EventHandler ValueChanged;
        public string Value { get => box.Text; set => box.Text = value; }
        public override string Text { get => box.Text; set => box.Text = value; }
        public bool ReadOnly { get => box.ReadOnly; set => box.ReadOnly = value; }
        /// <summary>
        /// Stored only: the button always opens a folder browser, whereas Telerik picks the dialog
        /// by this value.
        /// </summary>
        public BrowseEditorDialogType DialogType { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadDateTimePicker : DateTimePicker, ISupportInitialize
    {
        public Size CalendarSize { get; set; }
        /// <summary>Text that does not read as a date in the current culture leaves the date as it is.</summary>
        public override string Text
        {
            get => base.Text;
            set { if (DateTime.TryParse(value, out var date)) Value = date; }
        }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadOpenFolderDialog : Component
    {
        public string FileName { get; private set; }
        public DialogResult ShowDialog()
        {
            using (var dialog = new FolderBrowserDialog())
            {
                var result = dialog.ShowDialog();
                FileName = dialog.SelectedPath;
                return result;
            }
        }
    }

    public class RadStatusStrip : StatusStrip, ISupportInitialize
    {
        public string ThemeName { get; set; }
        /// <summary>Items here keep their own width; only False (no stretching) is asked for.</summary>
        public void SetSpring(RadItem item, bool spring) { }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class RadLabelElement : RadItem
    {
        public ContentAlignment TextAlignment { get => TextAlign; set => TextAlign = value; }
        /// <summary>
        /// Stored only; the text does not wrap by it, unlike Telerik's TextWrap.
        /// </summary>
        public bool TextWrap { get; set; }
    }

    /// <summary>Show pops up a small window with ContentText at the bottom right of the screen for 10 s.</summary>
    public class RadDesktopAlert : Component
    {
        public RadDesktopAlert(IContainer container) { container.Add(this); }
        public string ContentText { get; set; }
        public void Show()
        {
            var alert = new Form
            {
                FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, TopMost = true,
                StartPosition = FormStartPosition.Manual, Size = new Size(330, 110)
            };
            alert.Controls.Add(new Label { Dock = DockStyle.Fill, Padding = new Padding(8), Text = ContentText });
            var area = Screen.PrimaryScreen.WorkingArea;
            alert.Location = new Point(area.Right - alert.Width - 8, area.Bottom - alert.Height - 8);
            var timer = new Timer { Interval = 10000 };
            timer.Tick += (s, e) => alert.Close();
            alert.FormClosed += (s, e) => timer.Dispose();
            timer.Start();
            alert.Show();
        }
    }

    public class RadPageView : TabControl { }
}
