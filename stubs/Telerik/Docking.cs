// Stand-in for Telerik UI for WinForms: the docking manager, reduced to what Poomsae Checkin uses,
// which is hosting forms in floating windows and closing them again.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Telerik.WinControls.UI.Docking
{
    public enum DockState { Docked, Floating }

    public enum DockType { ToolWindow }

    public enum SplitPanelSizeMode { Fill }

    [Flags]
    public enum AllowedDockPosition { None = 0 }

    public class SplitPanelSizeInfo
    {
        public SplitPanelSizeMode SizeMode { get; set; }
    }

    public class FloatingWindowEventArgs : EventArgs
    {
        public FloatingWindowEventArgs(FloatingWindow window) { Window = window; }
        public FloatingWindow Window { get; }
    }

    public class DockWindowCancelEventArgs : EventArgs
    {
        public DockWindowCancelEventArgs(DockWindow newWindow) { NewWindow = newWindow; }
        public DockWindow NewWindow { get; }
    }

    public class DragDropDockPositionEventArgs : EventArgs
    {
        public AllowedDockPosition AllowedDockPosition { get; set; }
    }

    /// <summary>
    /// Asked where a dragged window may dock. Windows here only float and are never dragged onto
    /// the dock, so PreviewDockPosition is never raised.
    /// </summary>
    public class DragDropService
    {
#pragma warning disable 67
        public event EventHandler<DragDropDockPositionEventArgs> PreviewDockPosition;
#pragma warning restore 67
        public AllowedDockPosition AllowedDockManagerEdges { get; set; }
    }

    public class RadDock : Panel, ISupportInitialize
    {
        readonly DragDropService dragDropService = new DragDropService();
        public List<DockWindow> DockWindows { get; } = new List<DockWindow>();
        public event EventHandler<FloatingWindowEventArgs> FloatingWindowCreated;
        public event EventHandler<DockWindowCancelEventArgs> DockWindowClosing;
        public DocumentContainer MainDocumentContainer { get; set; }
        public DockType MdiChildrenDockType { get; set; }
        public Orientation Orientation { get; set; }
        public int SplitterWidth { get; set; }
        public string ThemeName { get; set; }
        public bool EnableAnalytics { get; set; }
        public bool IsCleanUpTarget { get; set; }
        public RootRadElement RootElement => new RootRadElement(this);
        public T GetService<T>() where T : class => dragDropService as T;

        /// <summary>
        /// Shows the window in a new floating window at the bounds and lists it as Floating. The
        /// floating window closes with the dock's form (Mono leaves owned forms open).
        /// </summary>
        public void FloatWindow(DockWindow window, Rectangle bounds)
        {
            var floating = new FloatingWindow { Bounds = bounds, Text = window.Text, Owner = FindForm() };
            if (floating.Owner != null) floating.Owner.FormClosed += (s, e) => { if (!floating.IsDisposed) floating.Close(); };
            window.Dock = DockStyle.Fill;
            floating.Controls.Add(window);
            window.DockManager = this;
            window.DockState = DockState.Floating;
            DockWindows.Add(window);
            FloatingWindowCreated?.Invoke(this, new FloatingWindowEventArgs(floating));
            floating.Show();
        }

        internal void OnDockWindowClosing(DockWindow window) => DockWindowClosing?.Invoke(this, new DockWindowCancelEventArgs(window));
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class DocumentContainer : Panel, ISupportInitialize
    {
        public DocumentContainer() { Dock = DockStyle.Fill; BackColor = Color.Transparent; }
        public SplitPanelSizeInfo SizeInfo { get; } = new SplitPanelSizeInfo();
        public int SplitterWidth { get; set; }
        public string ThemeName { get; set; }
        public RootRadElement RootElement => new RootRadElement(this);
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    /// <summary>A top-level window holding floating dock windows; its close box closes them.</summary>
    public class FloatingWindow : Form
    {
        internal bool IsClosing { get; private set; }
        public FloatingWindow() { StartPosition = FormStartPosition.Manual; ShowInTaskbar = false; }
        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            IsClosing = true;
            foreach (var window in Controls.OfType<DockWindow>().ToList()) window.Close();
            base.OnFormClosing(e);
        }
    }

    public class DockWindow : ContainerControl
    {
        internal RadDock DockManager;
        public DockState DockState { get; internal set; }
        public Size DefaultFloatingSize { get; set; }

        /// <summary>
        /// Raises DockWindowClosing with this window, takes it out of DockWindows and closes its
        /// floating window.
        /// </summary>
        public void Close()
        {
            var dock = DockManager;
            if (dock == null) return;
            DockManager = null;
            dock.OnDockWindowClosing(this);
            dock.DockWindows.Remove(this);
            if (FindForm() is FloatingWindow floating && !floating.IsClosing && !floating.IsDisposed) floating.Close();
        }
    }

    /// <summary>Hosts a form: the form fills the window and is its active control while it lives.</summary>
    public class HostWindow : DockWindow
    {
        public HostWindow(Form form)
        {
            Text = form.Text;
            ClearMdiParent(form);
            form.TopLevel = false;
            form.FormBorderStyle = FormBorderStyle.None;
            form.Dock = DockStyle.Fill;
            Size = form.Size;
            Controls.Add(form);
            ActiveControl = form;
            form.Show();
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (Parent is FloatingWindow floating) floating.Text = Text;
        }

        /// <summary>
        /// A form that was an MDI child can only be hosted without its MdiParent. Mono then leaves
        /// the form's MDI window manager subscribed to its events, whose handlers fail without an
        /// MdiParent (already while it is cleared), so they are taken off first.
        /// </summary>
        static void ClearMdiParent(Form form)
        {
            if (form.MdiParent == null) return;
            var flags = BindingFlags.NonPublic | BindingFlags.Instance;
            var manager = typeof(Form).GetField("window_manager", flags)?.GetValue(form);
            if (manager == null) { form.MdiParent = null; return; }
            EventHandler Handler(string name) => (EventHandler)Delegate.CreateDelegate(typeof(EventHandler), manager, manager.GetType().GetMethod(name, flags));
            form.SizeChanged -= Handler("FormSizeChangedHandler");
            form.LocationChanged -= Handler("FormLocationChangedHandler");
            form.TextChanged -= Handler("FormTextChangedHandler");
            form.VisibleChanged -= Handler("FormVisibleChangedHandler");
#pragma warning disable 618
            form.Closed -= Handler("FormClosed");
#pragma warning restore 618
            form.MdiParent = null;
        }
    }
}
