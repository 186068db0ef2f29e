namespace norrino {

/// <summary>
/// The __zyjb_Event events, forwarded to the add_/remove_ methods of the other part, and the
/// Finalize that Dispose calls (C# lets no code call a destructor).
/// </summary>
sealed internal partial class __zyjb_EventProvider
{
    event __zyjb_RegistrationEventHandler __zyjb_Event.Registration { add { add_Registration(value); } remove { remove_Registration(value); } }
    event __zyjb_TransferenceEventHandler __zyjb_Event.Transference { add { add_Transference(value); } remove { remove_Transference(value); } }
    event __zyjb_InvalidDateEventHandler __zyjb_Event.InvalidDate { add { add_InvalidDate(value); } remove { remove_InvalidDate(value); } }

    /// <summary>
    /// Detaches every sink still advised and releases the connection point.
    /// </summary>
#pragma warning disable 0465 // a plain method, called by Dispose; the class has no destructor
    private void Finalize()
    {
        lock (this)
        {
            if (m_ConnectionPoint == null)
                return;
            foreach (__zyjb_SinkHelper helper in m_aEventSinkHelpers)
                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
            m_ConnectionPoint = null;
            m_aEventSinkHelpers = null;
        }
    }
#pragma warning restore 0465
}
}
