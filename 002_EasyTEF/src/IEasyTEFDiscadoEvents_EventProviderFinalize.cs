namespace EasyTEF {
    internal sealed partial class IEasyTEFDiscadoEvents_EventProvider {
        /// <summary>
        /// Disconnects every sink still advised and releases the connection point. Dispose calls it;
        /// C# refuses a direct call of a destructor, so it is a plain method. Like a finalizer, it
        /// swallows exceptions.
        /// </summary>
        private void Finalize() {
            lock (this) {
                try {
                    if (m_ConnectionPoint != null) {
                        foreach (IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper in m_aEventSinkHelpers)
                            m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception) {
                }
            }
        }
    }
}
