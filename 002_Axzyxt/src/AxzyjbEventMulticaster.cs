/*
 * Receives callbacks through the implemented COM-visible interface and re-raises each one as an
 * event on the owning Axzyjb, with that owner as sender. Callback values passed by reference go
 * into an event object, and whatever handlers leave there is written back to the caller.
 */
namespace Axzyxt
{
    using System;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public class AxzyjbEventMulticaster : norrino.__zyjb
    {
        private Axzyjb parent;

        public AxzyjbEventMulticaster(Axzyjb parent)
        {
            this.parent = parent;
        }

        public virtual void Registration(ref bool wasSuccessful)
        {
            __zyjb_RegistrationEvent e = new __zyjb_RegistrationEvent(wasSuccessful);
            this.parent.RaiseOnRegistration(this.parent, e);
            // The copy runs only after the raise returns, so the caller gets the value left after
            // handlers ran, or its own value if none changed it.
            wasSuccessful = e.wasSuccessful;
        }

        public virtual void Transference(ref bool wasSuccessful, ref string liberationKey)
        {
            __zyjb_TransferenceEvent e = new __zyjb_TransferenceEvent(wasSuccessful, liberationKey);
            this.parent.RaiseOnTransference(this.parent, e);
            wasSuccessful = e.wasSuccessful;
            liberationKey = e.liberationKey;
        }

        public virtual void InvalidDate()
        {
            EventArgs e = new EventArgs();
            this.parent.RaiseOnInvalidDate(this.parent, e);
        }
    }
}
