/*
 * Bridges a COM object's connection-point events to .NET delegates for three event kinds:
 * Registration, Transference and InvalidDate. The constructor keeps the source object as a
 * connection point container, and the first add call looks up one connection point and creates the
 * helper list. Each add advises a new sink helper that holds one delegate and its cookie. Each
 * remove unadvises the first helper whose delegate equals the handler. After the last helper is
 * removed, the connection point is released and both fields go back to null, so a later add starts
 * again through Init.
 */
namespace norrino {
using System;
using System.Runtime.InteropServices;
using System.Collections;

[ComVisible(false)]
[System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
sealed internal partial class __zyjb_EventProvider : __zyjb_Event, IDisposable
{
    /// <summary>
    /// Set once by the constructor and reused by every later Init call after a release.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Holds one sink helper per subscription of any kind; it is null before the first add and
    /// again after the last remove.
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// Null means not connected, which the add methods check before calling Init.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

    /// <summary>
    /// Callers run this under the lock before any Advise, because it sets both the connection point
    /// and the helper list.
    /// </summary>
    private void Init()
    {
        System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
        // These sixteen bytes form the interface identifier requested from the container.
        System.Guid g = new System.Guid(new byte[] {0x8a,0x84,0xf2,0x6e,0xc8,0x6e,0x44,0x4c,0xac,0xa4,0xfe,0xf4,0x17,0xbc,0x87,0x90});
        m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
        m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint) pCP;
        m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    public void add_Registration(__zyjb_RegistrationEventHandler handler)
    {
        __zyjb_SinkHelper helper;
        int cookie;

        lock (this)
        {
            if (m_ConnectionPoint == null)
                Init();

            // Each call makes a new helper, so adding the same handler twice gives two advisements
            // and needs two removes.
            helper = new __zyjb_SinkHelper();
            cookie = 0;
            // The cookie identifies this advisement and is kept on the helper because Unadvise
            // needs it.
            m_ConnectionPoint.Advise(helper, out cookie);
            helper.m_dwCookie = cookie;
            helper.m_RegistrationDelegate = handler;
            m_aEventSinkHelpers.Add(helper);
        }
    }

    public void remove_Registration(__zyjb_RegistrationEventHandler handler)
    {
        lock (this)
        {
            if (m_aEventSinkHelpers != null)
            {
                // Read before RemoveAt, so this count still includes the helper about to be
                // removed.
                int count = m_aEventSinkHelpers.Count;

                for (int index = 0; index < count; index++)
                {
                    __zyjb_SinkHelper helper = ((__zyjb_SinkHelper)(m_aEventSinkHelpers[index]));
                    // Helpers of the other two kinds have this field null and are skipped.
                    if (helper.m_RegistrationDelegate != null && helper.m_RegistrationDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The count covers all three kinds. For example, with one helper left,
                        // count is 1 and the connection is released; with three helpers, count is
                        // 3 and it stays.
                        if (count <= 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stopping here removes only the first match and avoids indexing past the
                        // shortened list.
                        break;
                    } // if
                } // for
            } // if
          } // lock(this)
    }

    /// <summary>
    /// Same steps as add_Registration, but the helper carries a Transference delegate.
    /// </summary>
    public void add_Transference(__zyjb_TransferenceEventHandler handler)
    {
        __zyjb_SinkHelper helper;
        int cookie;

        lock (this)
        {
            if (m_ConnectionPoint == null)
                Init();

            helper = new __zyjb_SinkHelper();
            cookie = 0;
            m_ConnectionPoint.Advise(helper, out cookie);
            helper.m_dwCookie = cookie;
            helper.m_TransferenceDelegate = handler;
            m_aEventSinkHelpers.Add(helper);
        }
    }

    public void remove_Transference(__zyjb_TransferenceEventHandler handler)
    {
        lock (this)
        {
            if (m_aEventSinkHelpers != null)
            {
                int count = m_aEventSinkHelpers.Count;

                for (int index = 0; index < count; index++)
                {
                    __zyjb_SinkHelper helper = ((__zyjb_SinkHelper)(m_aEventSinkHelpers[index]));
                    if (helper.m_TransferenceDelegate != null && helper.m_TransferenceDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    } // if
                } // for
            } // if
          } // lock(this)
    }

    /// <summary>
    /// Same steps as add_Registration, with an InvalidDate delegate on the helper.
    /// </summary>
    public void add_InvalidDate(__zyjb_InvalidDateEventHandler handler)
    {
        __zyjb_SinkHelper helper;
        int cookie;

        lock (this)
        {
            if (m_ConnectionPoint == null)
                Init();

            helper = new __zyjb_SinkHelper();
            cookie = 0;
            m_ConnectionPoint.Advise(helper, out cookie);
            helper.m_dwCookie = cookie;
            helper.m_InvalidDateDelegate = handler;
            m_aEventSinkHelpers.Add(helper);
        }
    }

    public void remove_InvalidDate(__zyjb_InvalidDateEventHandler handler)
    {
        lock (this)
        {
            if (m_aEventSinkHelpers != null)
            {
                int count = m_aEventSinkHelpers.Count;

                for (int index = 0; index < count; index++)
                {
                    __zyjb_SinkHelper helper = ((__zyjb_SinkHelper)(m_aEventSinkHelpers[index]));
                    if (helper.m_InvalidDateDelegate != null && helper.m_InvalidDateDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    } // if
                } // for
            } // if
          } // lock(this)
    }

    /// <summary>
    /// The cast throws InvalidCastException at once if the object lacks IConnectionPointContainer;
    /// no connection point is looked up until the first add.
    /// </summary>
    public __zyjb_EventProvider(object container)
    {
        m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
    }

    public void Dispose()
    {
        // Finalize runs directly, and SuppressFinalize then keeps the garbage collector from
        // running it again.
        this.Finalize();
        System.GC.SuppressFinalize(this);
    }
}
}
