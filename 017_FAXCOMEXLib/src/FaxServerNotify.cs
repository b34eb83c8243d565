/*
 * The FAXCOMEXLib types that the event provider and the sink helper name and that the interop
 * fragment lacks, declared from those uses only: the fax server and job status objects the
 * events carry, the event handler delegates (signatures as the sink helper invokes them), the
 * outgoing event interface the sink helper implements (its interface ID is the one Init asks the
 * connection point for) and the add/remove interface the event provider implements.
 */
namespace FAXCOMEXLib
{
    using System.Runtime.InteropServices;

    /// <summary>The fax server object passed to every event.</summary>
    public interface FaxServer
    {
    }

    /// <summary>The job status passed to the job-changed events.</summary>
    public interface FaxJobStatus
    {
    }

    /// <summary>
    /// Carries the state of the device that deviceId names as four separate bool flags; nothing in
    /// the signature ties them together, so a handler has to read each flag on its own. InAttribute
    /// on every parameter marks data that flows only from caller to handler, and MarshalAs
    /// Interface passes the server as a COM interface pointer.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnDeviceStatusChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] int deviceId, [System.Runtime.InteropServices.InAttribute()] bool poweredOff, [System.Runtime.InteropServices.InAttribute()] bool sending, [System.Runtime.InteropServices.InAttribute()] bool receiving, [System.Runtime.InteropServices.InAttribute()] bool ringing);

    /// <summary>
    /// callId and deviceId are both int, so swapping them would still compile; the order is callId,
    /// then deviceId, then callerId as a string.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnNewCallEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] int callId, [System.Runtime.InteropServices.InAttribute()] int deviceId, [System.Runtime.InteropServices.InAttribute()] string callerId);

    /// <summary>
    /// Three flags, in this order: outgoing queue blocked, outgoing queue paused, incoming queue
    /// blocked. The signature has no flag for a paused incoming queue, so a handler cannot learn
    /// that state from this event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnQueuesStatusChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] bool outgoingQueueBlocked, [System.Runtime.InteropServices.InAttribute()] bool outgoingQueuePaused, [System.Runtime.InteropServices.InAttribute()] bool incomingQueueBlocked);

    /// <summary>
    /// This delegate and the configuration-change delegates after it, through
    /// OnReceiptOptionsChange, carry only the server. A handler learns which area changed from the
    /// event that fired, because the arguments hold no details of the change.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    /// <summary>
    /// Only the server is passed; the event does not say which device's configuration changed.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnDevicesConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    /// <summary>
    /// The incoming and outgoing archive settings have separate delegates, so a handler attached to
    /// one is not called for the other.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    /// <summary>
    /// Event logging and activity logging each have their own delegate, even though both carry only
    /// the server.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnEventLoggingConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    /// <summary>
    /// This is the last of the delegates that carry only the server; the message and job delegates
    /// after it add an identifier.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnReceiptOptionsChangeEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer);

    /// <summary>
    /// messageId is a string, unlike the int device and call IDs, so a handler compares message
    /// identifiers as text.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingMessageRemovedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string messageId);

    /// <summary>
    /// Same signature as OnOutgoingMessageRemoved; only the delegate type, and so the event it is
    /// attached to, tells added from removed.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingMessageAddedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string messageId);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingMessageRemovedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string messageId);

    /// <summary>
    /// The incoming message pair mirrors the outgoing pair: the server and a string messageId.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingMessageAddedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string messageId);

    /// <summary>
    /// This delegate and OnIncomingJobChanged are the only ones that carry a FaxJobStatus. The
    /// status is marshalled as an interface pointer, like the server.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingJobChangedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxJobStatus jobStatus);

    /// <summary>
    /// Removal passes just the jobId and no status, so a handler that needs the job's last status
    /// has to keep it from an earlier job-changed event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingJobRemovedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId);

    /// <summary>
    /// Added passes only the jobId; any status for the new job arrives through the job-changed
    /// event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnOutgoingJobAddedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId);

    /// <summary>
    /// Incoming counterpart of OnOutgoingJobChanged, with the same three parameters in the same
    /// order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingJobChangedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxJobStatus jobStatus);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingJobRemovedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId);

    /// <summary>
    /// Last of the delegates. The incoming job added, removed and changed signatures match their
    /// outgoing counterparts parameter for parameter.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IFaxServerNotify_OnIncomingJobAddedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FaxServer faxServer, [System.Runtime.InteropServices.InAttribute()] string jobId);

    /// <summary>The outgoing event interface; the server calls these methods on each advised sink.</summary>
    [Guid("2E037B27-CF8A-4ABD-B1E0-5704943BEA6F")]
    public interface IFaxServerNotify
    {
        /// <summary>
        /// Where a delegate of the same event name is declared above, its parameters match this
        /// method in type and order. An implementation can therefore pass its arguments straight to
        /// that delegate without reordering them.
        /// </summary>
        void OnDeviceStatusChange(FaxServer faxServer, int deviceId, bool poweredOff, bool sending, bool receiving, bool ringing);
        /// <summary>
        /// Shutdown carries only the server object.
        /// </summary>
        void OnServerShutDown(FaxServer faxServer);
        /// <summary>
        /// Same argument order as the OnNewCall delegate: callId before deviceId.
        /// </summary>
        void OnNewCall(FaxServer faxServer, int callId, int deviceId, string callerId);
        void OnQueuesStatusChange(FaxServer faxServer, bool outgoingQueueBlocked, bool outgoingQueuePaused, bool incomingQueueBlocked);
        /// <summary>
        /// Four int counts in the order incoming, routing, outgoing, queued messages. Because all
        /// four share a type, getting the order wrong compiles without error.
        /// </summary>
        void OnServerActivityChange(FaxServer faxServer, int incomingMessages, int routingMessages, int outgoingMessages, int queuedMessages);
        /// <summary>
        /// The configuration-change methods from here through OnReceiptOptionsChange each take only
        /// the server.
        /// </summary>
        void OnOutboundRoutingRulesConfigChange(FaxServer faxServer);
        void OnOutboundRoutingGroupsConfigChange(FaxServer faxServer);
        void OnDevicesConfigChange(FaxServer faxServer);
        void OnIncomingArchiveConfigChange(FaxServer faxServer);
        void OnOutgoingArchiveConfigChange(FaxServer faxServer);
        void OnOutgoingQueueConfigChange(FaxServer faxServer);
        void OnEventLoggingConfigChange(FaxServer faxServer);
        /// <summary>
        /// Security configuration changes arrive here, listed between the event logging and
        /// activity logging changes.
        /// </summary>
        void OnSecurityConfigChange(FaxServer faxServer);
        void OnActivityLoggingConfigChange(FaxServer faxServer);
        void OnReceiptOptionsChange(FaxServer faxServer);
        /// <summary>
        /// The message methods come in removed-then-added order for each direction, each with a
        /// string messageId.
        /// </summary>
        void OnOutgoingMessageRemoved(FaxServer faxServer, string messageId);
        void OnOutgoingMessageAdded(FaxServer faxServer, string messageId);
        void OnIncomingMessageRemoved(FaxServer faxServer, string messageId);
        void OnIncomingMessageAdded(FaxServer faxServer, string messageId);
        /// <summary>
        /// Job-changed methods carry a FaxJobStatus after the jobId; the added and removed methods
        /// that follow carry only the jobId.
        /// </summary>
        void OnOutgoingJobChanged(FaxServer faxServer, string jobId, FaxJobStatus jobStatus);
        void OnOutgoingJobRemoved(FaxServer faxServer, string jobId);
        void OnOutgoingJobAdded(FaxServer faxServer, string jobId);
        /// <summary>
        /// The incoming job methods mirror the outgoing ones in the same order: changed, removed,
        /// added.
        /// </summary>
        void OnIncomingJobChanged(FaxServer faxServer, string jobId, FaxJobStatus jobStatus);
        void OnIncomingJobRemoved(FaxServer faxServer, string jobId);
        void OnIncomingJobAdded(FaxServer faxServer, string jobId);
    }

    /// <summary>Subscribes and unsubscribes handlers for each event of IFaxServerNotify.</summary>
    public interface IFaxServerNotify_Event
    {
        /// <summary>
        /// The add_ and remove_ names follow the accessor names C# gives an event. Each event has
        /// one pair, and its remove_ method takes the same delegate type as its add_ method.
        /// </summary>
        void add_OnDeviceStatusChange(IFaxServerNotify_OnDeviceStatusChangeEventHandler handler);
        void remove_OnDeviceStatusChange(IFaxServerNotify_OnDeviceStatusChangeEventHandler handler);
        /// <summary>
        /// OnServerShutDown handlers are attached and detached with their own delegate type, like
        /// every other event here.
        /// </summary>
        void add_OnServerShutDown(IFaxServerNotify_OnServerShutDownEventHandler handler);
        void remove_OnServerShutDown(IFaxServerNotify_OnServerShutDownEventHandler handler);
        /// <summary>
        /// The handler type carries callId, deviceId and callerId, in the order of OnNewCall.
        /// </summary>
        void add_OnNewCall(IFaxServerNotify_OnNewCallEventHandler handler);
        void remove_OnNewCall(IFaxServerNotify_OnNewCallEventHandler handler);
        void add_OnQueuesStatusChange(IFaxServerNotify_OnQueuesStatusChangeEventHandler handler);
        void remove_OnQueuesStatusChange(IFaxServerNotify_OnQueuesStatusChangeEventHandler handler);
        /// <summary>
        /// OnServerActivityChange handlers subscribe through this pair, matching the interface
        /// method that takes four counts.
        /// </summary>
        void add_OnServerActivityChange(IFaxServerNotify_OnServerActivityChangeEventHandler handler);
        void remove_OnServerActivityChange(IFaxServerNotify_OnServerActivityChangeEventHandler handler);
        /// <summary>
        /// Each configuration-change event has its own add/remove pair, so a caller subscribes to
        /// each area separately.
        /// </summary>
        void add_OnOutboundRoutingRulesConfigChange(IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler handler);
        void remove_OnOutboundRoutingRulesConfigChange(IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler handler);
        void add_OnOutboundRoutingGroupsConfigChange(IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler handler);
        void remove_OnOutboundRoutingGroupsConfigChange(IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler handler);
        void add_OnDevicesConfigChange(IFaxServerNotify_OnDevicesConfigChangeEventHandler handler);
        void remove_OnDevicesConfigChange(IFaxServerNotify_OnDevicesConfigChangeEventHandler handler);
        void add_OnIncomingArchiveConfigChange(IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler handler);
        void remove_OnIncomingArchiveConfigChange(IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler handler);
        void add_OnOutgoingArchiveConfigChange(IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler handler);
        void remove_OnOutgoingArchiveConfigChange(IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler handler);
        void add_OnOutgoingQueueConfigChange(IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler handler);
        void remove_OnOutgoingQueueConfigChange(IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler handler);
        void add_OnEventLoggingConfigChange(IFaxServerNotify_OnEventLoggingConfigChangeEventHandler handler);
        void remove_OnEventLoggingConfigChange(IFaxServerNotify_OnEventLoggingConfigChangeEventHandler handler);
        /// <summary>
        /// Security configuration changes subscribe through their own pair, like the other
        /// configuration areas.
        /// </summary>
        void add_OnSecurityConfigChange(IFaxServerNotify_OnSecurityConfigChangeEventHandler handler);
        void remove_OnSecurityConfigChange(IFaxServerNotify_OnSecurityConfigChangeEventHandler handler);
        void add_OnActivityLoggingConfigChange(IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler handler);
        void remove_OnActivityLoggingConfigChange(IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler handler);
        void add_OnReceiptOptionsChange(IFaxServerNotify_OnReceiptOptionsChangeEventHandler handler);
        void remove_OnReceiptOptionsChange(IFaxServerNotify_OnReceiptOptionsChangeEventHandler handler);
        /// <summary>
        /// The message pairs follow the order of the interface: outgoing removed, outgoing added,
        /// incoming removed, incoming added.
        /// </summary>
        void add_OnOutgoingMessageRemoved(IFaxServerNotify_OnOutgoingMessageRemovedEventHandler handler);
        void remove_OnOutgoingMessageRemoved(IFaxServerNotify_OnOutgoingMessageRemovedEventHandler handler);
        void add_OnOutgoingMessageAdded(IFaxServerNotify_OnOutgoingMessageAddedEventHandler handler);
        void remove_OnOutgoingMessageAdded(IFaxServerNotify_OnOutgoingMessageAddedEventHandler handler);
        void add_OnIncomingMessageRemoved(IFaxServerNotify_OnIncomingMessageRemovedEventHandler handler);
        void remove_OnIncomingMessageRemoved(IFaxServerNotify_OnIncomingMessageRemovedEventHandler handler);
        void add_OnIncomingMessageAdded(IFaxServerNotify_OnIncomingMessageAddedEventHandler handler);
        void remove_OnIncomingMessageAdded(IFaxServerNotify_OnIncomingMessageAddedEventHandler handler);
        /// <summary>
        /// Only the two job-changed pairs take handlers whose signature includes a FaxJobStatus.
        /// </summary>
        void add_OnOutgoingJobChanged(IFaxServerNotify_OnOutgoingJobChangedEventHandler handler);
        void remove_OnOutgoingJobChanged(IFaxServerNotify_OnOutgoingJobChangedEventHandler handler);
        void add_OnOutgoingJobRemoved(IFaxServerNotify_OnOutgoingJobRemovedEventHandler handler);
        void remove_OnOutgoingJobRemoved(IFaxServerNotify_OnOutgoingJobRemovedEventHandler handler);
        void add_OnOutgoingJobAdded(IFaxServerNotify_OnOutgoingJobAddedEventHandler handler);
        void remove_OnOutgoingJobAdded(IFaxServerNotify_OnOutgoingJobAddedEventHandler handler);
        /// <summary>
        /// The incoming job pairs mirror the outgoing ones in the same order: changed, removed,
        /// added.
        /// </summary>
        void add_OnIncomingJobChanged(IFaxServerNotify_OnIncomingJobChangedEventHandler handler);
        void remove_OnIncomingJobChanged(IFaxServerNotify_OnIncomingJobChangedEventHandler handler);
        void add_OnIncomingJobRemoved(IFaxServerNotify_OnIncomingJobRemovedEventHandler handler);
        void remove_OnIncomingJobRemoved(IFaxServerNotify_OnIncomingJobRemovedEventHandler handler);
        /// <summary>
        /// Last pair; every event method of IFaxServerNotify has a matching add_ and remove_ here.
        /// </summary>
        void add_OnIncomingJobAdded(IFaxServerNotify_OnIncomingJobAddedEventHandler handler);
        void remove_OnIncomingJobAdded(IFaxServerNotify_OnIncomingJobAddedEventHandler handler);
    }
}
