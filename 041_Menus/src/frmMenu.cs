/*
 * Builds a Windows Forms window whose menu bar has File (New, Exit) and View (Red, Green, Blue)
 * menus. Main starts the message loop on a first form, and each form builds its own menu tree in
 * InitializeComponent. Assigning each item through its property attaches that item's Click
 * handler. New opens another independent form, Exit closes the current one, and the View items
 * recolour its background.
 */
namespace Menus
{
    using System;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    public partial class frmMenu : Form
    {
        /// <summary>
        /// Holds the View submenu, whose clicks are handled by its child items, so the setter
        /// attaches no handler.
        /// </summary>
        internal virtual MenuItem mnuView
        {
            get { return _mnuView; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuView != null)
                {
                }
                _mnuView = value;
                if (_mnuView != null)
                {
                }
            }
        }

        /// <summary>
        /// The setter detaches mnuFileExit_Click from the old item before storing the new one and
        /// attaching it there. Reassigning the property therefore moves the handler rather than
        /// subscribing it twice. The same pattern is used by every item that has a handler.
        /// </summary>
        internal virtual MenuItem mnuFileExit
        {
            get { return _mnuFileExit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuFileExit != null)
                    _mnuFileExit.Click -= mnuFileExit_Click;
                _mnuFileExit = value;
                if (_mnuFileExit != null)
                    _mnuFileExit.Click += mnuFileExit_Click;
            }
        }

        internal virtual MenuItem mnuViewRed
        {
            get { return _mnuViewRed; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuViewRed != null)
                    _mnuViewRed.Click -= mnuViewRed_Click;
                _mnuViewRed = value;
                if (_mnuViewRed != null)
                    _mnuViewRed.Click += mnuViewRed_Click;
            }
        }

        internal virtual MenuItem mnuViewGreen
        {
            get { return _mnuViewGreen; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuViewGreen != null)
                    _mnuViewGreen.Click -= mnuViewGreen_Click;
                _mnuViewGreen = value;
                if (_mnuViewGreen != null)
                    _mnuViewGreen.Click += mnuViewGreen_Click;
            }
        }

        internal virtual MenuItem mnuViewBlue
        {
            get { return _mnuViewBlue; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuViewBlue != null)
                    _mnuViewBlue.Click -= mnuViewBlue_Click;
                _mnuViewBlue = value;
                if (_mnuViewBlue != null)
                    _mnuViewBlue.Click += mnuViewBlue_Click;
            }
        }

        internal virtual MenuItem mnuFileNew
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuFileNew != null)
                    _mnuFileNew.Click -= mnuFileNew_Click;
                _mnuFileNew = value;
                if (_mnuFileNew != null)
                    _mnuFileNew.Click += mnuFileNew_Click;
            }
            get { return _mnuFileNew; }
        }

        internal virtual MenuItem mnuFile
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuFile != null)
                {
                }
                _mnuFile = value;
                if (_mnuFile != null)
                {
                }
            }
            get { return _mnuFile; }
        }

        internal virtual MainMenu mnuMain
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_mnuMain != null)
                {
                }
                _mnuMain = value;
                if (_mnuMain != null)
                {
                }
            }
            get { return _mnuMain; }
        }

        /// <summary>
        /// Closing the form passed to Application.Run ends the message loop, so the first window
        /// controls the application's lifetime.
        /// </summary>
        public static void Main() => Application.Run(new frmMenu());

        public frmMenu() => InitializeComponent();

        /// <summary>
        /// The components container is released only on an explicit dispose, where disposing is
        /// true. The base cleanup runs in both cases.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
                if (components != null)
                    components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// Items are created first and then assigned through the properties, which wires their
        /// handlers. Index sets each item's position within its parent, and '&amp;' marks the
        /// letter used as the keyboard access key. Setting Menu attaches the finished bar to the
        /// form.
        /// </summary>
        private void InitializeComponent()
        {
            mnuMain = new MainMenu();
            mnuFile = new MenuItem();
            mnuFileNew = new MenuItem();
            mnuFileExit = new MenuItem();
            mnuView = new MenuItem();
            mnuViewRed = new MenuItem();
            mnuViewGreen = new MenuItem();
            mnuViewBlue = new MenuItem();
            mnuMain.MenuItems.AddRange(new[] { mnuFile, mnuView });
            mnuFile.Index = 0;
            mnuFile.MenuItems.AddRange(new[] { mnuFileNew, mnuFileExit });
            mnuFile.Text = "&File";
            mnuFileNew.Index = 0;
            mnuFileNew.Text = "&New";
            mnuFileExit.Index = 1;
            mnuFileExit.Text = "E&xit";
            mnuView.Index = 1;
            mnuView.MenuItems.AddRange(new[] { mnuViewRed, mnuViewGreen, mnuViewBlue });
            mnuView.Text = "&View";
            mnuViewRed.Index = 0;
            mnuViewRed.Text = "&Red";
            mnuViewGreen.Index = 1;
            mnuViewGreen.Text = "&Green";
            mnuViewBlue.Index = 2;
            mnuViewBlue.Text = "&Blue";
            AutoScaleBaseSize = new Size(5, 13);
            ClientSize = new Size(292, 267);
            Menu = mnuMain;
            Name = "frmMenu";
            Text = "Menu Sample";
        }

        /// <summary>
        /// Each new window gets its own menus and the default background, and Show returns at once
        /// without waiting for it to close.
        /// </summary>
        private void mnuFileNew_Click(object sender, EventArgs e)
        {
            var f = new frmMenu();
            f.Show();
        }

        /// <summary>
        /// Close affects only this window. Other open forms stay open unless this is the form
        /// passed to Application.Run.
        /// </summary>
        private void mnuFileExit_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Only this form's background changes. Other open windows keep their own colour.
        /// </summary>
        private void mnuViewRed_Click(object sender, EventArgs e)
        {
            BackColor = Color.Red;
        }

        private void mnuViewGreen_Click(object sender, EventArgs e)
        {
            BackColor = Color.Green;
        }

        private void mnuViewBlue_Click(object sender, EventArgs e)
        {
            BackColor = Color.Blue;
        }
    }
}
