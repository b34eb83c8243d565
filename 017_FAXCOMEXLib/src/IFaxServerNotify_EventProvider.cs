/*
 * Turns the fax server's COM connection-point notifications into .NET event add and remove
 * accessors. Each add method holds a lock on the provider. It finds the server's connection point
 * if none is held, creates a new sink helper that carries only that one delegate, advises the
 * connection point with it, and stores the helper and its cookie in a list shared by every event
 * kind. Each remove method scans that list for the first helper with an equal delegate of the same
 * kind, drops it and unadvises its cookie. When the last helper of any kind is removed, the
 * connection point is released and both fields are reset, so the next add starts again through
 * Init.
 */
namespace FAXCOMEXLib
{
	using System;

	internal sealed partial class IFaxServerNotify_EventProvider : FAXCOMEXLib.IFaxServerNotify_Event, IDisposable
	{
		/// <summary>
		/// The server object passed to the constructor, cast to the COM connection-point container.
		/// It stays set for the provider's whole life, and Init queries it every time the
		/// connection point has been dropped.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one sink helper per successful add, for all event kinds mixed together. Its Count
		/// decides when the connection point may be released. It is null before the first add and
		/// again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no subscription of any kind is active. Every add method tests it to decide
		/// whether Init must run first, and the remove methods set it back to null together with
		/// the helper list.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Called only from the add methods, while they hold the lock and only when
		/// m_ConnectionPoint is null. The list it creates therefore never replaces one that still
		/// holds helpers.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// These bytes form the interface ID of the outgoing event interface whose connection
			// point is requested. Every event kind below shares this single connection point.
			System.Guid g = new System.Guid(new byte[]{39,123,3,46,138,207,189,74,177,224,87,4,148,59,234,111});
			// FindConnectionPoint asks the container for the connection point that matches that
			// interface ID. The result comes back through the out parameter and is stored in the
			// field only after the call returns.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;

			// A new, empty list is made each time, because the remove that released the previous
			// connection point also set the list to null.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Subscribes a device-status handler by giving it its own sink helper and its own advise
		/// connection on the shared connection point. Adding the same handler twice creates two
		/// helpers with two cookies, and both stay advised until each is removed separately.
		/// </summary>
		public void add_OnDeviceStatusChange(IFaxServerNotify_OnDeviceStatusChangeEventHandler handler)
		{
			// Locking on the provider itself serializes every add and remove across all event
			// kinds, because they share the connection point and the helper list.
			lock(this)
			{
				// This is the first subscription, or the first since the last one was removed. The
				// connection point and the list must be created before Advise can be called on
				// them.
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				// Advise hands the helper to the server as a sink and returns a cookie that
				// identifies this one connection. If Advise throws, the helper is never added to
				// the list, so the list holds only advised helpers.
				m_ConnectionPoint.Advise(spHelper, out cookie);
				// The cookie is kept on the helper because Unadvise, in the matching remove
				// method, needs exactly this value to end this connection and no other.
				spHelper.m_dwCookie = cookie;
				// Only this one delegate field is set on the helper. The remove methods rely on
				// that to tell which event kind a helper was added for.
				spHelper.m_OnDeviceStatusChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Unsubscribes the first helper whose device-status delegate equals the handler. Later
		/// duplicates of the same handler stay subscribed, and a handler that matches no helper
		/// leaves the list and the connection point unchanged.
		/// </summary>
		public void remove_OnDeviceStatusChange(IFaxServerNotify_OnDeviceStatusChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				// The count is read before anything is removed and covers helpers of every event
				// kind. An itemCount of 1 below therefore means the matched helper is the last
				// subscription of any kind.
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					// Helpers added for other events have no device-status delegate, so the null
					// test skips them. Delegate equality compares target and method, so a new
					// delegate that wraps the same method on the same object still matches.
					if(null != helper.m_OnDeviceStatusChangeDelegate && helper.m_OnDeviceStatusChangeDelegate.Equals(handler))
					{
						// Removing by index inside the for loop works only because the loop breaks
						// right after, so the shifted indexes are never read.
						m_aEventSinkHelpers.RemoveAt(item);
						// The stored cookie tells the connection point which of its sinks to drop.
						// The connections of the other helpers remain open.
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						// Worked case: with one device-status helper and nothing else, itemCount
						// is 1, the list is now empty, and the connection point is released. With
						// one device-status helper and one new-call helper, itemCount is 2, and
						// only the device-status connection ends.
						if(itemCount == 1)
						{
							// ReleaseComObject drops the runtime wrapper's reference to the
							// connection point. Nulling both fields afterwards makes the next add
							// call Init again instead of using the released object.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// At most one matching helper is removed per call, so each remove undoes
						// exactly one add.
						break;
					}
				}
			}
		}
		/// <summary>
		/// Server-shutdown subscriptions follow the same add sequence. Because of the shared lock,
		/// a shutdown handler added on one thread and a new-call handler added on another can never
		/// both see a null connection point and both run Init.
		/// </summary>
		public void add_OnServerShutDown(IFaxServerNotify_OnServerShutDownEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				// Every add advises a separate helper. For example, three shutdown handlers mean
				// three sinks with three cookies on the one connection point.
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnServerShutDownDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Scans the helpers in the order they were added and removes the first whose shutdown
		/// delegate equals the handler. The null test skips the helpers that serve other events.
		/// </summary>
		public void remove_OnServerShutDown(IFaxServerNotify_OnServerShutDownEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnServerShutDownDelegate && helper.m_OnServerShutDownDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						// Example: one shutdown helper plus two job helpers gives itemCount 3.
						// Removing the shutdown handler then keeps the connection point open for
						// the two job helpers.
						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// A new-call subscription, like every other kind, adds one entry to the shared list. The
		/// list grows by one per add and shrinks by one per matching remove.
		/// </summary>
		public void add_OnNewCall(IFaxServerNotify_OnNewCallEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				// If Init has just run, this is the first Advise on the connection point it found.
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnNewCallDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// The same first-match removal, keyed on the new-call delegate field.
		/// </summary>
		public void remove_OnNewCall(IFaxServerNotify_OnNewCallEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnNewCallDelegate && helper.m_OnNewCallDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						// With two new-call helpers for the same handler, the first remove sees
						// itemCount 2 and unadvises only one. The second remove sees itemCount 1
						// and also releases the connection point.
						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Queue-status handlers are subscribed exactly like the others. Each helper carries the
		/// delegate for one event only, so one handler added here occupies one list entry.
		/// </summary>
		public void add_OnQueuesStatusChange(IFaxServerNotify_OnQueuesStatusChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnQueuesStatusChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one queue-status subscription. Equality is tested on the delegate, not the
		/// cookie; the cookie is read only after a match, to end that one connection.
		/// </summary>
		public void remove_OnQueuesStatusChange(IFaxServerNotify_OnQueuesStatusChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnQueuesStatusChangeDelegate && helper.m_OnQueuesStatusChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Adds a server-activity subscription with its own helper. The lock is held across Advise,
		/// so any other add or remove waits until that server call returns.
		/// </summary>
		public void add_OnServerActivityChange(IFaxServerNotify_OnServerActivityChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnServerActivityChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one server-activity subscription. If no helper matches, the loop runs to
		/// itemCount and the method returns without touching the connection point.
		/// </summary>
		public void remove_OnServerActivityChange(IFaxServerNotify_OnServerActivityChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				// The loop bound is the count taken before removal. This works because at most one
				// item is removed, and the loop exits immediately after.
				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnServerActivityChangeDelegate && helper.m_OnServerActivityChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outbound routing rule configuration changes: one helper per add, holding only this
		/// delegate and its own cookie.
		/// </summary>
		public void add_OnOutboundRoutingRulesConfigChange(IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutboundRoutingRulesConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first outbound-routing-rules helper with an equal delegate. If it was the
		/// only helper left of any kind, the shared connection point is torn down as well.
		/// </summary>
		public void remove_OnOutboundRoutingRulesConfigChange(IFaxServerNotify_OnOutboundRoutingRulesConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutboundRoutingRulesConfigChangeDelegate && helper.m_OnOutboundRoutingRulesConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outbound routing group configuration subscriptions share the connection point with all
		/// other kinds. Init runs here only when no subscription of any kind is active.
		/// </summary>
		public void add_OnOutboundRoutingGroupsConfigChange(IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutboundRoutingGroupsConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Matches only on the routing-groups delegate field, so helpers of every other kind in the
		/// shared list are passed over.
		/// </summary>
		public void remove_OnOutboundRoutingGroupsConfigChange(IFaxServerNotify_OnOutboundRoutingGroupsConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutboundRoutingGroupsConfigChangeDelegate && helper.m_OnOutboundRoutingGroupsConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							// The release happens only after Unadvise, so the connection point is
							// never released while this helper's connection is still open.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Device configuration change subscription, created through the same sequence: make sure
		/// the connection point exists, advise, record the cookie and delegate, then store the
		/// helper.
		/// </summary>
		public void add_OnDevicesConfigChange(IFaxServerNotify_OnDevicesConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnDevicesConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one device-configuration subscription, found by the first delegate that compares
		/// equal to the handler.
		/// </summary>
		public void remove_OnDevicesConfigChange(IFaxServerNotify_OnDevicesConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnDevicesConfigChangeDelegate && helper.m_OnDevicesConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming-archive configuration changes get their own helper. Its cookie distinguishes it
		/// from the connection point's other current sinks, which is what lets each remove end just
		/// one connection.
		/// </summary>
		public void add_OnIncomingArchiveConfigChange(IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingArchiveConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// First-match removal on the incoming-archive delegate field. Other helpers keep their
		/// list positions, apart from shifting down by one.
		/// </summary>
		public void remove_OnIncomingArchiveConfigChange(IFaxServerNotify_OnIncomingArchiveConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingArchiveConfigChangeDelegate && helper.m_OnIncomingArchiveConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing-archive configuration subscription, added in the same order as the others. The
		/// helper enters the list only after Advise has succeeded.
		/// </summary>
		public void add_OnOutgoingArchiveConfigChange(IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingArchiveConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one outgoing-archive subscription. The helper itself is dropped from the list,
		/// so this provider keeps no reference to it after the call.
		/// </summary>
		public void remove_OnOutgoingArchiveConfigChange(IFaxServerNotify_OnOutgoingArchiveConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingArchiveConfigChangeDelegate && helper.m_OnOutgoingArchiveConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing-queue configuration subscription. Like every add, it never checks for an
		/// earlier identical handler, so repeated adds accumulate.
		/// </summary>
		public void add_OnOutgoingQueueConfigChange(IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingQueueConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one outgoing-queue configuration subscription. Example: after two adds of the
		/// same handler, one call here leaves one helper still advised.
		/// </summary>
		public void remove_OnOutgoingQueueConfigChange(IFaxServerNotify_OnOutgoingQueueConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingQueueConfigChangeDelegate && helper.m_OnOutgoingQueueConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Event-logging configuration subscription, sharing the same lock, list and connection
		/// point as every other event.
		/// </summary>
		public void add_OnEventLoggingConfigChange(IFaxServerNotify_OnEventLoggingConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnEventLoggingConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first event-logging helper whose delegate equals the handler, then unadvises
		/// its cookie.
		/// </summary>
		public void remove_OnEventLoggingConfigChange(IFaxServerNotify_OnEventLoggingConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnEventLoggingConfigChangeDelegate && helper.m_OnEventLoggingConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Security configuration subscription, with one helper and one advise connection per call.
		/// </summary>
		public void add_OnSecurityConfigChange(IFaxServerNotify_OnSecurityConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnSecurityConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one security-configuration subscription. The connection point is released only
		/// if this was the last helper of any kind.
		/// </summary>
		public void remove_OnSecurityConfigChange(IFaxServerNotify_OnSecurityConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnSecurityConfigChangeDelegate && helper.m_OnSecurityConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Activity-logging configuration subscription. Init runs first only if the connection
		/// point has not been found yet or was released.
		/// </summary>
		public void add_OnActivityLoggingConfigChange(IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnActivityLoggingConfigChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one activity-logging subscription by first equal delegate. Helpers for other
		/// kinds are skipped because this field is null on them.
		/// </summary>
		public void remove_OnActivityLoggingConfigChange(IFaxServerNotify_OnActivityLoggingConfigChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnActivityLoggingConfigChangeDelegate && helper.m_OnActivityLoggingConfigChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Receipt options change subscription, stored as its own helper in the shared list.
		/// </summary>
		public void add_OnReceiptOptionsChange(IFaxServerNotify_OnReceiptOptionsChangeEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnReceiptOptionsChangeDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one receipt-options subscription. Example: with receipt-options and
		/// device-status helpers both present, itemCount is 2, and the connection point stays.
		/// </summary>
		public void remove_OnReceiptOptionsChange(IFaxServerNotify_OnReceiptOptionsChangeEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnReceiptOptionsChangeDelegate && helper.m_OnReceiptOptionsChangeDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing message removal subscription. The helper gets this delegate only, and the
		/// cookie returned by Advise.
		/// </summary>
		public void add_OnOutgoingMessageRemoved(IFaxServerNotify_OnOutgoingMessageRemovedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingMessageRemovedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first outgoing-message-removed helper that matches, ending its connection
		/// through the stored cookie.
		/// </summary>
		public void remove_OnOutgoingMessageRemoved(IFaxServerNotify_OnOutgoingMessageRemovedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingMessageRemovedDelegate && helper.m_OnOutgoingMessageRemovedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing message added subscription, following the same lazy Init, Advise and store
		/// sequence.
		/// </summary>
		public void add_OnOutgoingMessageAdded(IFaxServerNotify_OnOutgoingMessageAddedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingMessageAddedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one outgoing-message-added subscription. A handler added once and removed once
		/// leaves no helper of this kind.
		/// </summary>
		public void remove_OnOutgoingMessageAdded(IFaxServerNotify_OnOutgoingMessageAddedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingMessageAddedDelegate && helper.m_OnOutgoingMessageAddedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming message removal subscription, with its own helper and its own cookie.
		/// </summary>
		public void add_OnIncomingMessageRemoved(IFaxServerNotify_OnIncomingMessageRemovedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingMessageRemovedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first incoming-message-removed helper with an equal delegate. The break
		/// after it keeps any later duplicates subscribed.
		/// </summary>
		public void remove_OnIncomingMessageRemoved(IFaxServerNotify_OnIncomingMessageRemovedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingMessageRemovedDelegate && helper.m_OnIncomingMessageRemovedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming message added subscription. Each call adds exactly one list entry once Advise
		/// succeeds.
		/// </summary>
		public void add_OnIncomingMessageAdded(IFaxServerNotify_OnIncomingMessageAddedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingMessageAddedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one incoming-message-added subscription and, if nothing else is subscribed,
		/// releases the connection point.
		/// </summary>
		public void remove_OnIncomingMessageAdded(IFaxServerNotify_OnIncomingMessageAddedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingMessageAddedDelegate && helper.m_OnIncomingMessageAddedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing job change subscription, advised on the same single connection point as every
		/// other kind.
		/// </summary>
		public void add_OnOutgoingJobChanged(IFaxServerNotify_OnOutgoingJobChangedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingJobChangedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one outgoing-job-changed subscription, located by delegate equality and ended by
		/// its cookie.
		/// </summary>
		public void remove_OnOutgoingJobChanged(IFaxServerNotify_OnOutgoingJobChangedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingJobChangedDelegate && helper.m_OnOutgoingJobChangedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing job removal subscription, built the same way: a new helper, Advise, then store
		/// the cookie and delegate.
		/// </summary>
		public void add_OnOutgoingJobRemoved(IFaxServerNotify_OnOutgoingJobRemovedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingJobRemovedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first outgoing-job-removed helper that matches. Example: if it is the only
		/// helper, itemCount is 1 and both fields end up null.
		/// </summary>
		public void remove_OnOutgoingJobRemoved(IFaxServerNotify_OnOutgoingJobRemovedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingJobRemovedDelegate && helper.m_OnOutgoingJobRemovedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Outgoing job added subscription. If an earlier remove released the connection point,
		/// Init looks it up again here.
		/// </summary>
		public void add_OnOutgoingJobAdded(IFaxServerNotify_OnOutgoingJobAddedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnOutgoingJobAddedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one outgoing-job-added subscription by first equal delegate.
		/// </summary>
		public void remove_OnOutgoingJobAdded(IFaxServerNotify_OnOutgoingJobAddedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnOutgoingJobAddedDelegate && helper.m_OnOutgoingJobAddedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming job change subscription, one helper and one cookie per call.
		/// </summary>
		public void add_OnIncomingJobChanged(IFaxServerNotify_OnIncomingJobChangedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingJobChangedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one incoming-job-changed subscription. Helpers added after it move down one
		/// index but keep their connections.
		/// </summary>
		public void remove_OnIncomingJobChanged(IFaxServerNotify_OnIncomingJobChangedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingJobChangedDelegate && helper.m_OnIncomingJobChangedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming job removal subscription, added under the shared lock like all the others.
		/// </summary>
		public void add_OnIncomingJobRemoved(IFaxServerNotify_OnIncomingJobRemovedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingJobRemovedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes the first incoming-job-removed helper that matches, then unadvises its cookie.
		/// </summary>
		public void remove_OnIncomingJobRemoved(IFaxServerNotify_OnIncomingJobRemovedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingJobRemovedDelegate && helper.m_OnIncomingJobRemovedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Incoming job added subscription, the last of the event kinds sharing the one connection
		/// point.
		/// </summary>
		public void add_OnIncomingJobAdded(IFaxServerNotify_OnIncomingJobAddedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();

				int cookie;
				IFaxServerNotify_SinkHelper spHelper = new IFaxServerNotify_SinkHelper();
				m_ConnectionPoint.Advise(spHelper, out cookie);
				spHelper.m_dwCookie = cookie;
				spHelper.m_OnIncomingJobAddedDelegate = handler;
				m_aEventSinkHelpers.Add(spHelper);
			}
		}
		/// <summary>
		/// Removes one incoming-job-added subscription. As everywhere, the connection point is
		/// released only when the list's count before removal was 1.
		/// </summary>
		public void remove_OnIncomingJobAdded(IFaxServerNotify_OnIncomingJobAddedEventHandler handler)
		{
			lock(this)
			{
				int item;
				int itemCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(item = 0; item < itemCount; item++)
				{
					IFaxServerNotify_SinkHelper helper;
					helper = (IFaxServerNotify_SinkHelper) m_aEventSinkHelpers[item];

					if(null != helper.m_OnIncomingJobAddedDelegate && helper.m_OnIncomingJobAddedDelegate.Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(item);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);

						if(itemCount == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Stores only the container, so no connection point is looked up until the first add. The
		/// cast requires objParent to implement the connection-point container interface and throws
		/// InvalidCastException otherwise.
		/// </summary>
		public IFaxServerNotify_EventProvider(Object objParent)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) objParent;
		}

		/// <summary>
		/// Invokes this type's non-public instance Finalize method through reflection, then
		/// suppresses finalization so the garbage collector will not run it again for this object.
		/// </summary>
		public void Dispose()
		{
			typeof(IFaxServerNotify_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize(this);
		}
	}
}
