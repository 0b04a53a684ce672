/*
 * Wraps a COM object's connection point container to reach one event connection point. The
 * constructor only stores the container, so Init must run before the connection point or sink list
 * is used.
 */
namespace WatchDisplay {

    internal sealed partial class __Watch_EventProvider : __Watch_Event, System.IDisposable {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint iConnectionPoint = null;
            System.Guid iID = new System.Guid( new byte[] { 64, 70, 3, 225, 195, 200, 116, 77, 162, 11, 103, 152, 102, 244, 166, 158} );
            // The interface identifier is passed by reference, as FindConnectionPoint requires.
            m_ConnectionPointContainer.FindConnectionPoint( ref iID, out iConnectionPoint );
            m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)iConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public __Watch_EventProvider( object obj ) {
            // The cast throws InvalidCastException if obj does not implement
            // IConnectionPointContainer.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)obj;
        }
        public void Dispose() {
            Finalize();
            // Stops the garbage collector from running finalization again after Dispose has run
            // it.
            System.GC.SuppressFinalize( this );
        }
    }
}
