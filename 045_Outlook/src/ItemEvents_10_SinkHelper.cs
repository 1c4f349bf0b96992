/*
 * Adapts the ItemEvents_10 interface to a set of .NET delegates: each interface method checks its
 * matching public delegate field and, if one is set, forwards its arguments unchanged to it.
 * Handlers are attached by assigning or combining delegates into the fields after construction,
 * and an unset field makes that event do nothing. Each method except BeforeDelete returns the
 * delegate's int result, or 0 when no handler is present. Because ref bool arguments pass through
 * the delegate, a handler's change to them reaches whoever raised the event.
 */
namespace Outlook
{
    /// <summary>
    /// ClassInterfaceType.None keeps COM from generating a class interface, so COM clients see the
    /// object only through the interfaces it implements, here ItemEvents_10.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ItemEvents_10_SinkHelper : ItemEvents_10
    {
        /// <summary>
        /// The delegate fields are public and may hold multicast delegates; on Invoke each handler
        /// runs in order, and the returned int is the last handler's result.
        /// </summary>
        public Outlook.ItemEvents_10_BeforeDeleteEventHandler m_BeforeDeleteDelegate;
        public Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler m_BeforeAttachmentSaveDelegate;
        public Outlook.ItemEvents_10_AttachmentReadEventHandler m_AttachmentReadDelegate;
        public Outlook.ItemEvents_10_AttachmentAddEventHandler m_AttachmentAddDelegate;
        public Outlook.ItemEvents_10_BeforeCheckNamesEventHandler m_BeforeCheckNamesDelegate;
        public Outlook.ItemEvents_10_WriteEventHandler m_WriteDelegate;
        public Outlook.ItemEvents_10_SendEventHandler m_SendDelegate;
        public Outlook.ItemEvents_10_ReplyAllEventHandler m_ReplyAllDelegate;
        public Outlook.ItemEvents_10_ReplyEventHandler m_ReplyDelegate;
        public Outlook.ItemEvents_10_ReadEventHandler m_ReadDelegate;
        public Outlook.ItemEvents_10_PropertyChangeEventHandler m_PropertyChangeDelegate;
        public Outlook.ItemEvents_10_CloseEventHandler m_CloseDelegate;
        public Outlook.ItemEvents_10_ForwardEventHandler m_ForwardDelegate;
        public Outlook.ItemEvents_10_CustomPropertyChangeEventHandler m_CustomPropertyChangeDelegate;
        public Outlook.ItemEvents_10_CustomActionEventHandler m_CustomActionDelegate;
        public Outlook.ItemEvents_10_OpenEventHandler m_OpenDelegate;
        /// <summary>
        /// Starts at 0 in the constructor; nothing shown here reads or changes it.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Unlike the other methods this returns void, so with no handler the call just falls
        /// through and b keeps the caller's value.
        /// </summary>
        public void BeforeDelete(object a, ref bool b)
        {
            if (m_BeforeDeleteDelegate != null)
            {
                m_BeforeDeleteDelegate.Invoke(a, ref b);
                return;
            }
        }
        /// <summary>
        /// The ref flag is shared across a multicast chain: if the first handler sets b to true,
        /// the second sees true and the caller receives whatever the last handler left.
        /// </summary>
        public int BeforeAttachmentSave(Outlook.Attachment a, ref bool b)
        {
            if (m_BeforeAttachmentSaveDelegate != null)
            {
                return m_BeforeAttachmentSaveDelegate.Invoke(a, ref b);
            }
            // A missing handler yields 0, the same value a handler returning 0 would give, so the
            // caller cannot tell the two cases apart.
            return 0;
        }
        public int AttachmentRead(Outlook.Attachment a)
        {
            if (m_AttachmentReadDelegate != null)
            {
                return m_AttachmentReadDelegate.Invoke(a);
            }
            return 0;
        }
        public int AttachmentAdd(Outlook.Attachment a)
        {
            if (m_AttachmentAddDelegate != null)
            {
                return m_AttachmentAddDelegate.Invoke(a);
            }
            return 0;
        }
        /// <summary>
        /// With no handler attached, a is left exactly as the caller passed it.
        /// </summary>
        public int BeforeCheckNames(ref bool a)
        {
            if (m_BeforeCheckNamesDelegate != null)
            {
                return m_BeforeCheckNamesDelegate.Invoke(ref a);
            }
            return 0;
        }
        public int Write(ref bool a)
        {
            if (m_WriteDelegate != null)
            {
                return m_WriteDelegate.Invoke(ref a);
            }
            return 0;
        }
        public int Send(ref bool a)
        {
            if (m_SendDelegate != null)
            {
                return m_SendDelegate.Invoke(ref a);
            }
            return 0;
        }
        /// <summary>
        /// The object argument is passed to the handler as is, with no type check or conversion
        /// here.
        /// </summary>
        public int ReplyAll(object a, ref bool b)
        {
            if (m_ReplyAllDelegate != null)
            {
                return m_ReplyAllDelegate.Invoke(a, ref b);
            }
            return 0;
        }
        public int Reply(object a, ref bool b)
        {
            if (m_ReplyDelegate != null)
            {
                return m_ReplyDelegate.Invoke(a, ref b);
            }
            return 0;
        }
        /// <summary>
        /// The only method with no arguments; the handler's return value is its sole output.
        /// </summary>
        public int Read()
        {
            if (m_ReadDelegate != null)
            {
                return m_ReadDelegate.Invoke();
            }
            return 0;
        }
        /// <summary>
        /// The string goes to the handler as given; a null string is forwarded without being
        /// checked.
        /// </summary>
        public int PropertyChange(string a)
        {
            if (m_PropertyChangeDelegate != null)
            {
                return m_PropertyChangeDelegate.Invoke(a);
            }
            return 0;
        }
        public int Close(ref bool a)
        {
            if (m_CloseDelegate != null)
            {
                return m_CloseDelegate.Invoke(ref a);
            }
            return 0;
        }
        public int Forward(object a, ref bool b)
        {
            if (m_ForwardDelegate != null)
            {
                return m_ForwardDelegate.Invoke(a, ref b);
            }
            return 0;
        }
        public int CustomPropertyChange(string a)
        {
            if (m_CustomPropertyChangeDelegate != null)
            {
                return m_CustomPropertyChangeDelegate.Invoke(a);
            }
            return 0;
        }
        /// <summary>
        /// Both object arguments and the ref flag go to the handler in the same order they were
        /// received.
        /// </summary>
        public int CustomAction(object a, object b, ref bool c)
        {
            if (m_CustomActionDelegate != null)
            {
                return m_CustomActionDelegate.Invoke(a, b, ref c);
            }
            return 0;
        }
        /// <summary>
        /// As with the other ref bool events, the handler's last write to a is what the caller sees
        /// after the call.
        /// </summary>
        public int Open(ref bool a)
        {
            if (m_OpenDelegate != null)
            {
                return m_OpenDelegate.Invoke(ref a);
            }
            return 0;
        }
        /// <summary>
        /// Internal, so only code in the same assembly can create the helper; every delegate starts
        /// null and the int field starts at 0, leaving each event inactive until a handler is
        /// assigned.
        /// </summary>
        internal ItemEvents_10_SinkHelper()
        {
            m_dwCookie = 0;
            m_BeforeDeleteDelegate = null;
            m_BeforeAttachmentSaveDelegate = null;
            m_AttachmentReadDelegate = null;
            m_AttachmentAddDelegate = null;
            m_BeforeCheckNamesDelegate = null;
            m_WriteDelegate = null;
            m_SendDelegate = null;
            m_ReplyAllDelegate = null;
            m_ReplyDelegate = null;
            m_ReadDelegate = null;
            m_PropertyChangeDelegate = null;
            m_CloseDelegate = null;
            m_ForwardDelegate = null;
            m_CustomPropertyChangeDelegate = null;
            m_CustomActionDelegate = null;
            m_OpenDelegate = null;
        }
    }
}
