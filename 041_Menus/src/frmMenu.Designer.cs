namespace Menus
{
    using System.ComponentModel;
    using System.Windows.Forms;
    public partial class frmMenu
    {
        private IContainer components = null;
        private MainMenu _mnuMain;
        private MenuItem _mnuFile;
        private MenuItem _mnuFileNew;
        private MenuItem _mnuFileExit;
        private MenuItem _mnuView;
        private MenuItem _mnuViewRed;
        private MenuItem _mnuViewGreen;
        private MenuItem _mnuViewBlue;
    }
}
