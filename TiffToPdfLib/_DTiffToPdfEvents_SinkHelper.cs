/*
 * Event plumbing for the COM control: the provider wraps a connection point container, and Init
 * asks it for one connection point by interface id and starts an empty sink list.
 */
namespace TiffToPdfLib
{
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DTiffToPdfEvents_SinkHelper : _DTiffToPdfEvents
    {
        public int m_dwCookie;

        internal _DTiffToPdfEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    internal sealed partial class _DTiffToPdfEvents_EventProvider : _DTiffToPdfEvents_Event, System.IDisposable
    {
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer
            m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp;
            // These 16 bytes form the interface id whose connection point is requested.
            System.Guid guid = new System.Guid(new byte[] { 73, 171, 164, 122, 221, 206, 122, 73, 130, 158, 160, 89, 93, 31, 168, 224 });
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Only stores the cast container, so a non-container throws InvalidCastException; the
        /// connection point and list stay null until Init runs.
        /// </summary>
        public _DTiffToPdfEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer =
                (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Runs the finalizer's cleanup now, then stops the collector from running it again.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
