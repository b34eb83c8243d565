/*
 * Receives fax server notifications through the IFaxServerNotify interface and passes each one to
 * a delegate stored in a matching public field. Each of the 25 callback methods checks its own
 * field and, when it is set, invokes it with the arguments it received, unchanged; when it is
 * null, the call returns without doing anything. The fields are public, so whoever holds the
 * instance attaches or detaches handlers by assigning them directly, while the internal
 * constructor keeps creation inside this assembly. The integer cookie is stored next to the
 * delegates, but in this class only the constructor touches it.
 */
using System.Runtime.InteropServices;

namespace FAXCOMEXLib
{
	/// <summary>
	/// With ClassInterfaceType.None, COM interop generates no class interface for this type, so COM
	/// callers can reach it only through the interfaces it implements, here IFaxServerNotify.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IFaxServerNotify_SinkHelper : IFaxServerNotify
	{
		/// <summary>
		/// There is one delegate field per notification method, and each method reads only its own
		/// field. A null field means nobody is listening for that notification, and calls for it
		/// are discarded.
		/// </summary>
		public IFaxServerNotify_OnDeviceStatusChangeEventHandler m_OnDeviceStatusChangeDelegate;
		public IFaxServerNotify_OnServerShutDownEventHandler m_OnServerShutDownDelegate;
		public IFaxServerNotify_OnNewCallEventHandler m_OnNewCallDelegate;
		public IFaxServerNotify_OnQueuesStatusChangeEventHandler m_OnQueuesStatusChangeDelegate;
		public IFaxServerNotify_OnServerActivityChangeEventHandler m_OnServerActivityChangeDelegate;
		public IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler m_OnOutboundRoutingRulesConfigChangeDelegate;
		public IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler m_OnOutboundRoutingGroupsConfigChangeDelegate;
		public IFaxServerNotify_OnDevicesConfigChangeEventHandler m_OnDevicesConfigChangeDelegate;
		public IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler m_OnIncomingArchiveConfigChangeDelegate;
		public IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler m_OnOutgoingArchiveConfigChangeDelegate;
		public IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler m_OnOutgoingQueueConfigChangeDelegate;
		public IFaxServerNotify_OnEventLoggingConfigChangeEventHandler m_OnEventLoggingConfigChangeDelegate;
		public IFaxServerNotify_OnSecurityConfigChangeEventHandler m_OnSecurityConfigChangeDelegate;
		public IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler m_OnActivityLoggingConfigChangeDelegate;
		public IFaxServerNotify_OnReceiptOptionsChangeEventHandler m_OnReceiptOptionsChangeDelegate;
		public IFaxServerNotify_OnOutgoingMessageRemovedEventHandler m_OnOutgoingMessageRemovedDelegate;
		public IFaxServerNotify_OnOutgoingMessageAddedEventHandler m_OnOutgoingMessageAddedDelegate;
		public IFaxServerNotify_OnIncomingMessageRemovedEventHandler m_OnIncomingMessageRemovedDelegate;
		public IFaxServerNotify_OnIncomingMessageAddedEventHandler m_OnIncomingMessageAddedDelegate;
		public IFaxServerNotify_OnOutgoingJobChangedEventHandler m_OnOutgoingJobChangedDelegate;
		public IFaxServerNotify_OnOutgoingJobRemovedEventHandler m_OnOutgoingJobRemovedDelegate;
		public IFaxServerNotify_OnOutgoingJobAddedEventHandler m_OnOutgoingJobAddedDelegate;
		public IFaxServerNotify_OnIncomingJobChangedEventHandler m_OnIncomingJobChangedDelegate;
		public IFaxServerNotify_OnIncomingJobRemovedEventHandler m_OnIncomingJobRemovedDelegate;
		public IFaxServerNotify_OnIncomingJobAddedEventHandler m_OnIncomingJobAddedDelegate;
		/// <summary>
		/// It is set to 0 at construction, and no method in this class reads or changes it
		/// afterwards.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// This forwards the device id and the four status flags in the same order it received
		/// them. If the delegate combines several handlers, they all run in order, and an exception
		/// thrown by any of them propagates back to whoever called this method.
		/// </summary>
		public void OnDeviceStatusChange(FaxServer faxServer, int deviceId, bool poweredOff, bool sending, bool receiving, bool ringing)
		{
			if (this.m_OnDeviceStatusChangeDelegate != null)
			{
				this.m_OnDeviceStatusChangeDelegate(faxServer, deviceId, poweredOff, sending, receiving, ringing);
				return;
			}
		}
		/// <summary>
		/// Only the server object is forwarded, so a handler learns nothing from this call beyond
		/// the fact that it happened.
		/// </summary>
		public void OnServerShutDown(FaxServer faxServer)
		{
			if (this.m_OnServerShutDownDelegate != null)
			{
				this.m_OnServerShutDownDelegate(faxServer);
				return;
			}
		}
		/// <summary>
		/// The call id, device id and caller id string pass through untouched. This method does not
		/// check the string for null or empty, so handlers must deal with whatever value arrives.
		/// </summary>
		public void OnNewCall(FaxServer faxServer, int callId, int deviceId, string callerId)
		{
			if (this.m_OnNewCallDelegate != null)
			{
				this.m_OnNewCallDelegate(faxServer, callId, deviceId, callerId);
				return;
			}
		}
		/// <summary>
		/// The three queue flags are forwarded as separate booleans, so a handler gets the complete
		/// queue state in a single call instead of one change at a time.
		/// </summary>
		public void OnQueuesStatusChange(FaxServer faxServer, bool outgoingQueueBlocked, bool outgoingQueuePaused, bool incomingQueueBlocked)
		{
			if (this.m_OnQueuesStatusChangeDelegate != null)
			{
				this.m_OnQueuesStatusChangeDelegate(faxServer, outgoingQueueBlocked, outgoingQueuePaused, incomingQueueBlocked);
				return;
			}
		}
		/// <summary>
		/// All four message counts pass through as plain ints, with no range checks or adjustments
		/// made here.
		/// </summary>
		public void OnServerActivityChange(FaxServer faxServer, int incomingMessages, int routingMessages, int outgoingMessages, int queuedMessages)
		{
			if (this.m_OnServerActivityChangeDelegate != null)
			{
				this.m_OnServerActivityChangeDelegate(faxServer, incomingMessages, routingMessages, outgoingMessages, queuedMessages);
				return;
			}
		}
		/// <summary>
		/// This method and the config-change methods after it, down to the receipt options one, all
		/// take only the server object. A handler therefore has to query the server again if it
		/// needs the new settings.
		/// </summary>
		public void OnOutboundRoutingRulesConfigChange(FaxServer faxServer)
		{
			if (this.m_OnOutboundRoutingRulesConfigChangeDelegate != null)
			{
				this.m_OnOutboundRoutingRulesConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnOutboundRoutingGroupsConfigChange(FaxServer faxServer)
		{
			if (this.m_OnOutboundRoutingGroupsConfigChangeDelegate != null)
			{
				this.m_OnOutboundRoutingGroupsConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnDevicesConfigChange(FaxServer faxServer)
		{
			if (this.m_OnDevicesConfigChangeDelegate != null)
			{
				this.m_OnDevicesConfigChangeDelegate(faxServer);
				return;
			}
		}
		/// <summary>
		/// The incoming and outgoing archive settings have separate callbacks and separate fields,
		/// so subscribing to one of them does not cover the other.
		/// </summary>
		public void OnIncomingArchiveConfigChange(FaxServer faxServer)
		{
			if (this.m_OnIncomingArchiveConfigChangeDelegate != null)
			{
				this.m_OnIncomingArchiveConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnOutgoingArchiveConfigChange(FaxServer faxServer)
		{
			if (this.m_OnOutgoingArchiveConfigChangeDelegate != null)
			{
				this.m_OnOutgoingArchiveConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnOutgoingQueueConfigChange(FaxServer faxServer)
		{
			if (this.m_OnOutgoingQueueConfigChangeDelegate != null)
			{
				this.m_OnOutgoingQueueConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnEventLoggingConfigChange(FaxServer faxServer)
		{
			if (this.m_OnEventLoggingConfigChangeDelegate != null)
			{
				this.m_OnEventLoggingConfigChangeDelegate(faxServer);
				return;
			}
		}
		/// <summary>
		/// Security changes go through the same null-checked forwarding as the other settings, so
		/// this class gives them no special treatment.
		/// </summary>
		public void OnSecurityConfigChange(FaxServer faxServer)
		{
			if (this.m_OnSecurityConfigChangeDelegate != null)
			{
				this.m_OnSecurityConfigChangeDelegate(faxServer);
				return;
			}
		}
		public void OnActivityLoggingConfigChange(FaxServer faxServer)
		{
			if (this.m_OnActivityLoggingConfigChangeDelegate != null)
			{
				this.m_OnActivityLoggingConfigChangeDelegate(faxServer);
				return;
			}
		}
		/// <summary>
		/// This is the last of the notifications that carry only the server object.
		/// </summary>
		public void OnReceiptOptionsChange(FaxServer faxServer)
		{
			if (this.m_OnReceiptOptionsChangeDelegate != null)
			{
				this.m_OnReceiptOptionsChangeDelegate(faxServer);
				return;
			}
		}
		/// <summary>
		/// The message methods forward one identifier string each, and removal and addition use
		/// different fields. A handler that tracks the full message set must therefore be attached
		/// to both.
		/// </summary>
		public void OnOutgoingMessageRemoved(FaxServer faxServer, string messageId)
		{
			if (this.m_OnOutgoingMessageRemovedDelegate != null)
			{
				this.m_OnOutgoingMessageRemovedDelegate(faxServer, messageId);
				return;
			}
		}
		public void OnOutgoingMessageAdded(FaxServer faxServer, string messageId)
		{
			if (this.m_OnOutgoingMessageAddedDelegate != null)
			{
				this.m_OnOutgoingMessageAddedDelegate(faxServer, messageId);
				return;
			}
		}
		public void OnIncomingMessageRemoved(FaxServer faxServer, string messageId)
		{
			if (this.m_OnIncomingMessageRemovedDelegate != null)
			{
				this.m_OnIncomingMessageRemovedDelegate(faxServer, messageId);
				return;
			}
		}
		/// <summary>
		/// Incoming message additions are likewise delivered only when the matching field has been
		/// assigned beforehand. Nothing is buffered, so a notification that arrives while the field
		/// is null cannot be recovered.
		/// </summary>
		public void OnIncomingMessageAdded(FaxServer faxServer, string messageId)
		{
			if (this.m_OnIncomingMessageAddedDelegate != null)
			{
				this.m_OnIncomingMessageAddedDelegate(faxServer, messageId);
				return;
			}
		}
		/// <summary>
		/// Along with the job id, this forwards the FaxJobStatus object exactly as it was received,
		/// so handlers see the same instance the caller passed in.
		/// </summary>
		public void OnOutgoingJobChanged(FaxServer faxServer, string jobId, FaxJobStatus jobStatus)
		{
			if (this.m_OnOutgoingJobChangedDelegate != null)
			{
				this.m_OnOutgoingJobChangedDelegate(faxServer, jobId, jobStatus);
				return;
			}
		}
		/// <summary>
		/// A removal passes only the job id and carries no final status, so a handler that needs
		/// the status must keep it from an earlier changed notification.
		/// </summary>
		public void OnOutgoingJobRemoved(FaxServer faxServer, string jobId)
		{
			if (this.m_OnOutgoingJobRemovedDelegate != null)
			{
				this.m_OnOutgoingJobRemovedDelegate(faxServer, jobId);
				return;
			}
		}
		public void OnOutgoingJobAdded(FaxServer faxServer, string jobId)
		{
			if (this.m_OnOutgoingJobAddedDelegate != null)
			{
				this.m_OnOutgoingJobAddedDelegate(faxServer, jobId);
				return;
			}
		}
		/// <summary>
		/// This mirrors the outgoing changed case, but for incoming jobs, and it uses its own
		/// separate field.
		/// </summary>
		public void OnIncomingJobChanged(FaxServer faxServer, string jobId, FaxJobStatus jobStatus)
		{
			if (this.m_OnIncomingJobChangedDelegate != null)
			{
				this.m_OnIncomingJobChangedDelegate(faxServer, jobId, jobStatus);
				return;
			}
		}
		public void OnIncomingJobRemoved(FaxServer faxServer, string jobId)
		{
			if (this.m_OnIncomingJobRemovedDelegate != null)
			{
				this.m_OnIncomingJobRemovedDelegate(faxServer, jobId);
				return;
			}
		}
		/// <summary>
		/// Like each method above, this one returns nothing, so a handler cannot pass a result back
		/// to the caller through this class.
		/// </summary>
		public void OnIncomingJobAdded(FaxServer faxServer, string jobId)
		{
			if (this.m_OnIncomingJobAddedDelegate != null)
			{
				this.m_OnIncomingJobAddedDelegate(faxServer, jobId);
				return;
			}
		}
		/// <summary>
		/// After construction every delegate is null and the cookie is 0, so each notification is
		/// ignored until its field is assigned. Because the constructor is internal, code outside
		/// this assembly cannot create an instance directly.
		/// </summary>
		internal IFaxServerNotify_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_OnDeviceStatusChangeDelegate = null;
			this.m_OnServerShutDownDelegate = null;
			this.m_OnNewCallDelegate = null;
			this.m_OnQueuesStatusChangeDelegate = null;
			this.m_OnServerActivityChangeDelegate = null;
			this.m_OnOutboundRoutingRulesConfigChangeDelegate = null;
			this.m_OnOutboundRoutingGroupsConfigChangeDelegate = null;
			this.m_OnDevicesConfigChangeDelegate = null;
			this.m_OnIncomingArchiveConfigChangeDelegate = null;
			this.m_OnOutgoingArchiveConfigChangeDelegate = null;
			this.m_OnOutgoingQueueConfigChangeDelegate = null;
			this.m_OnEventLoggingConfigChangeDelegate = null;
			this.m_OnSecurityConfigChangeDelegate = null;
			this.m_OnActivityLoggingConfigChangeDelegate = null;
			this.m_OnReceiptOptionsChangeDelegate = null;
			this.m_OnOutgoingMessageRemovedDelegate = null;
			this.m_OnOutgoingMessageAddedDelegate = null;
			this.m_OnIncomingMessageRemovedDelegate = null;
			this.m_OnIncomingMessageAddedDelegate = null;
			this.m_OnOutgoingJobChangedDelegate = null;
			this.m_OnOutgoingJobRemovedDelegate = null;
			this.m_OnOutgoingJobAddedDelegate = null;
			this.m_OnIncomingJobChangedDelegate = null;
			this.m_OnIncomingJobRemovedDelegate = null;
			this.m_OnIncomingJobAddedDelegate = null;
		}
	}
}
