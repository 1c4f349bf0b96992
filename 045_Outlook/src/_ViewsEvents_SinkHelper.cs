/*
 * Forwards ViewAdd and ViewRemove callbacks, each with the View involved, to the delegate stored
 * in the matching field, skipping any field left null; Views sets one delegate and the Advise
 * cookie on each helper.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ViewsEvents_SinkHelper: _ViewsEvents
    {
        public void ViewRemove(View a)
        {
            // Null when this helper was made for ViewAdd, so the callback is ignored.
            if(this.m_ViewRemoveDelegate != null)
            {
                this.m_ViewRemoveDelegate(a);
                return;
            }
        }

        public void ViewAdd(View a)
        {
            if(this.m_ViewAddDelegate != null)
            {
                this.m_ViewAddDelegate(a);
                return;
            }
        }

        public _ViewsEvents_ViewRemoveEventHandler m_ViewRemoveDelegate;
        public _ViewsEvents_ViewAddEventHandler m_ViewAddDelegate;
        public int m_dwCookie;

        internal _ViewsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ViewRemoveDelegate = null;
            this.m_ViewAddDelegate = null;
        }
    }
}
