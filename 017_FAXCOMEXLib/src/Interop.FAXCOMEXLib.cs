/*
 * Declares three delegate types used as event handler signatures for server notifications. Each
 * receives a FaxServer argument marshaled as a COM interface pointer, and one also takes four
 * integer counts.
 */
namespace FAXCOMEXLib
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComVisible(false) hides each delegate from COM, and In marks every argument as passed only
    /// into the handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnSecurityConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer pFaxServer);

    /// <summary>
    /// The four ints are passed by value, after the server argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnServerActivityChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer pFaxServer, [System.Runtime.InteropServices.InAttribute()] int lIncomingMessages, [System.Runtime.InteropServices.InAttribute()] int lRoutingMessages, [System.Runtime.InteropServices.InAttribute()] int lOutgoingMessages, [System.Runtime.InteropServices.InAttribute()] int lQueuedMessages);

    /// <summary>
    /// Same single-argument shape as the first delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnServerShutDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer pFaxServer);
}
