/*
 * Sink object whose three callbacks forward to the delegate held in the matching field, doing
 * nothing when that field is null. Results sets one field and the cookie on each helper it
 * advises, so at most one callback per helper reaches a handler.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ResultsEvents_SinkHelper: ResultsEvents
    {
        public void ItemRemove()
        {
            // ItemRemove has no arguments to pass; a helper created for another event leaves this
            // field null and skips the call.
            if(this.m_ItemRemoveDelegate != null)
            {
                this.m_ItemRemoveDelegate();
                return;
            }
        }

        public void ItemChange(object a)
        {
            if(this.m_ItemChangeDelegate != null)
            {
                this.m_ItemChangeDelegate(a);
                return;
            }
        }

        public void ItemAdd(object a)
        {
            if(this.m_ItemAddDelegate != null)
            {
                this.m_ItemAddDelegate(a);
                return;
            }
        }

        public ResultsEvents_ItemRemoveEventHandler m_ItemRemoveDelegate;
        public ResultsEvents_ItemChangeEventHandler m_ItemChangeDelegate;
        public ResultsEvents_ItemAddEventHandler m_ItemAddDelegate;
        /// <summary>
        /// Advise cookie, kept so the owner can call Unadvise on removal.
        /// </summary>
        public int m_dwCookie;

        internal ResultsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ItemRemoveDelegate = null;
            this.m_ItemChangeDelegate = null;
            this.m_ItemAddDelegate = null;
        }
    }
}
