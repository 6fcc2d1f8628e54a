namespace hCipher
{
    internal sealed partial class __CipherControl_EventProvider : __CipherControl_Event, System.IDisposable
    {
        // connection point container provided by the control
        //
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        // commoncomevent sink helper list
        //
        private System.Collections.ArrayList m_aEventSinkHelpers;

        // pointer to contnection point, standart COM interface
        // provided by IConnectPointContainer::FindConnectionPoint
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        // local methods

        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint poConnectionPoint = null;
            // Must equal the identifier of the event interface the control exposes; otherwise
            // FindConnectionPoint fails and interop throws.
            System.Guid uuidConnectionPoint = new System.Guid("92f0d1cb-53d3-4cc3-8f40-72de22e0bd52");

            // find connection point
            m_ConnectionPointContainer.FindConnectionPoint(ref uuidConnectionPoint, out poConnectionPoint);
            m_ConnectionPoint = poConnectionPoint;

            // init sink helper list
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        // public constructor(s)

        //用户控件实现接口IConnectionPointContainer
        public __CipherControl_EventProvider(object connectionPointContainer)
            : base()
        {
            // Throws InvalidCastException unless the object implements IConnectionPointContainer.
            // The connection point is not looked up here; it and the sink list stay null until
            // Init runs.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)connectionPointContainer;
        }

        // implicit dispose-destructor 对象销毁
        public void Dispose()
        {
            this.Finalize();
            // Cleanup already ran, so the finalizer must not repeat it.
            System.GC.SuppressFinalize(this);
        }
    }
}
