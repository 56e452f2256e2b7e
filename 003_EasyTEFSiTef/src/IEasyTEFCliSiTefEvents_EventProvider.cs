/*
 * Connects the COM object passed to the constructor to .NET events: each subscription below
 * advises a new sink helper on the object's connection point for the event interface, and each
 * unsubscription unadvises it again. The connection point is looked up lazily by the first
 * subscription and shared by every event. It is released when the last helper of any event is
 * removed, after which the next subscription looks it up again. One list holds the helpers of all
 * events together, each carrying its cookie and one event's delegate. Every add and remove
 * accessor locks on the instance, so these changes never interleave.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Reflection;
using System.Runtime.InteropServices.ComTypes;
using System.Threading;

namespace EasyTEFSiTef
{
	internal sealed partial class IEasyTEFCliSiTefEvents_EventProvider : IEasyTEFCliSiTefEvents_Event, IDisposable
	{
		/// <summary>
		/// Sink helpers of every event, in subscription order. It is null until Init runs and again
		/// after the last helper is removed. The add accessors set only one delegate field on each
		/// helper they create, the field of the event being subscribed.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Connection point for the event interface. Null means no helper is advised and Init must
		/// run before the next Advise. Whenever the list is non-null this field is too, because
		/// Init sets both and the release in the remove accessors clears both.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Kept for the whole lifetime, so the connection point can be looked up again after the
		/// last handler released it.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Takes the runtime callable wrapper of the event source. No connection is made here; that
		/// waits for the first subscription.
		/// </summary>
		public IEasyTEFCliSiTefEvents_EventProvider(object RCWinterface)
		{
			// The cast queries the COM object for IConnectionPointContainer and throws
			// InvalidCastException if the object does not implement it. A wrong argument therefore
			// fails here rather than at the first subscription.
			this.m_ConnectionPointContainer = (IConnectionPointContainer)RCWinterface;
		}
		/// <summary>
		/// Called only from add accessors, under the lock, when no connection point is held. It
		/// both finds the connection point and starts a new empty helper list.
		/// </summary>
		private void Init()
		{
			IConnectionPoint connectionPoint;
			// The identifier of the event interface whose connection point is wanted. It is the
			// interface the sink helper implements.
			Guid guid = typeof(IEasyTEFCliSiTefEvents).GUID;
			// FindConnectionPoint reports a failing result as an exception. In that case neither
			// field changes, and the subscription that called Init is not recorded.
			this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
			// Stored only after the lookup returned. If the lookup failed, the null test in the
			// add accessors calls Init again on the next subscription.
			this.m_ConnectionPoint = connectionPoint;
			// A fresh list; the previous one was set to null at release, so helpers never carry
			// over from an earlier connection point.
			this.m_aEventSinkHelpers = new ArrayList();
		}
		/// <summary>
		/// The accessors of every event in this class share this shape and differ only in which
		/// helper delegate field they set and test; the comments here cover them in full.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnAguardarTeclaOperadorEventHandler OnAguardarTeclaOperador
		{
			add
			{
				// Declared before the try so its scope spans the block; if Init or Advise throws,
				// nothing is added to the list.
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					// All accessors lock on this same instance, so the list, the cookies and the
					// connection point are changed by one thread at a time.
					Monitor.Enter(this);
					// Null before the first subscription and again after the last handler of any
					// event was removed.
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					// One helper per subscription, even for a repeated handler. Two += of one
					// delegate give two helpers, two cookies and two separate COM connections.
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Advise registers the helper as a sink for the event interface and returns a
					// cookie naming this connection. If it throws, the helper is dropped and the
					// list is unchanged.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					// The cookie is the only way to end this connection later, so it is kept on
					// the helper that the remove accessor will search.
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					// The other events' remove accessors test their own delegate fields, which
					// this accessor leaves untouched, so they pass over this helper.
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnAguardarTeclaOperadorDelegate = value;
					// Added only after Advise succeeded, so every entry in the list holds a live
					// cookie.
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					// Runs whether or not Init or Advise threw, releasing the lock taken above.
					Monitor.Exit(this);
				}
			}
			// Finds the first helper whose delegate for this event equals the removed handler,
			// unadvises it and drops it. A handler that was never added leaves everything
			// unchanged.
			remove
			{
				try
				{
					Monitor.Enter(this);
					// Null when nothing is subscribed. Removing a handler then does nothing, and
					// in particular does not call Init.
					if (this.m_aEventSinkHelpers != null)
					{
						// Count is read once. The loop breaks right after RemoveAt, so the shifted
						// indices and the stale count are never used afterwards.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						// An empty non-null list is left when Init succeeded and the Advise after
						// it threw. The loop is skipped then.
						if (0 < count)
						{
							do
							{
								// The add accessors here put only helpers into the list, so this
								// cast holds for every entry they created.
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Delegate.Equals compares target and method, so a delegate newly
								// built from the same instance and method matches the stored one.
								// The null test passes over helpers that carry another event's
								// delegate.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnAguardarTeclaOperadorDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnAguardarTeclaOperadorDelegate.Equals(value))
								{
									// Removed before Unadvise, so the helper is already gone from
									// the list even if Unadvise then throws.
									this.m_aEventSinkHelpers.RemoveAt(i);
									// Ends the COM connection of this helper with the cookie
									// recorded when it was added.
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// count is the size before RemoveAt, so a value of 1 means the
									// list is now empty. Example: with one helper each for
									// OnExibirMensagem and OnLerValor, removing the first sees
									// count 2 and keeps the connection point. Removing the second
									// then sees count 1 and releases it.
									if (count <= 1)
									{
										// Releases the wrapper's reference to the connection
										// point; the field is cleared next so no later call goes
										// through the released wrapper.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										// Nulling the list too returns the instance to its
										// starting state, so the next add runs Init and gets a
										// fresh connection point and list.
										this.m_aEventSinkHelpers = null;
									}
									// Only the first match is removed; a handler added twice needs
									// two -= before both connections are ended.
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					// Releases the lock on every path, including a throw from Unadvise or
					// ReleaseComObject.
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnAposTransacaoNegada field. If every other handler
		/// was removed earlier, subscribing here finds the connection point null and calls Init
		/// again.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnAposTransacaoNegadaEventHandler OnAposTransacaoNegada
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Each Advise opens its own connection. With three handlers spread over
					// different events, the object has three sinks advised on one connection
					// point.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnAposTransacaoNegadaDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// A helper made for another event has this field unset and is
								// skipped, even if that event holds the very same delegate
								// instance.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnAposTransacaoNegadaDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnAposTransacaoNegadaDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// Example: with one OnAposTransacaoNegada helper and one
									// OnLerValor helper, removing the former sees count 2. The
									// connection point stays for the other helper.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnExibirMenuOpcoesOperador field; lookup and release
		/// of the shared connection point work as for every other event here.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnExibirMenuOpcoesOperadorEventHandler OnExibirMenuOpcoesOperador
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					// Locking before the null test keeps two threads from both running Init, where
					// the second would replace the first one's list.
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMenuOpcoesOperadorDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// If one handler is subscribed to this event and to another event,
								// two helpers exist. This test matches only the one whose field
								// for this event is set, and the other subscription stays active.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMenuOpcoesOperadorDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMenuOpcoesOperadorDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// The release depends on the total number of helpers across
									// all events, not on how many this event had.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnExibirMensagem field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnExibirMensagemEventHandler OnExibirMensagem
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Advise runs while the lock is held, so other subscriptions on this instance
					// wait until the COM call returns.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMensagemDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Example: list [helper for OnLerValor, helper for
								// OnExibirMensagem], removing the OnExibirMensagem handler. At i =
								// 0 this field is unset and skipped; at i = 1 it matches.
								// RemoveAt(1) runs, and count 2 keeps the connection point.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMensagemDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnExibirMensagemDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									// Only the matched helper's cookie is unadvised; other
									// helpers, including ones for this same event, keep their
									// connections.
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnLerDadosDiversos field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnLerDadosDiversosEventHandler OnLerDadosDiversos
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						// Init also replaces the list, so the Add below becomes the first entry of
						// a new list.
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerDadosDiversosDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Helpers are searched from index 0, in the order they were added.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerDadosDiversosDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerDadosDiversosDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// Traced for one handler on this event alone. The add runs
									// Init, then Advise, leaving list size 1. The remove sees
									// count 1, matches at index 0, runs RemoveAt and Unadvise,
									// then releases, and both fields end up null.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnLerRespostaBooleana field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnLerRespostaBooleanaEventHandler OnLerRespostaBooleana
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The out cookie overwrites the 0 set above; the value stored on the helper is
					// the one Advise returned.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerRespostaBooleanaDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// If -= is given null, Equals(null) is false for every stored
								// delegate. No helper matches and nothing changes.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerRespostaBooleanaDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerRespostaBooleanaDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										// After this, m_aEventSinkHelpers != null fails in every
										// remove accessor, so later removals return at once until
										// a new subscription.
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnLerValor field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnLerValorEventHandler OnLerValor
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Advise is called on the connection point found by Init for the event
					// interface, so the helper is registered for that interface only.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerValorDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Search runs in subscription order, so for a handler added twice
								// the older connection is ended first.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerValorDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnLerValorDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// ReleaseComObject runs only after Unadvise returned for
										// the last cookie, so no helper is still advised when the
										// reference is dropped.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnLimparMensagem field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnLimparMensagemEventHandler OnLimparMensagem
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						// Reached on the first subscription of any event and on the first one
						// after a full release; in all other cases the existing connection point
						// is reused.
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnLimparMensagemDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// A delegate built from a different method, or from the same
								// method on another target object, is not equal to the stored one
								// and removes nothing.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnLimparMensagemDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnLimparMensagemDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// The container field is not touched here; it keeps the
										// object's wrapper so Init can search it again.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnAbrirComprovanteNaoFiscalVinculado field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler OnAbrirComprovanteNaoFiscalVinculado
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// A throw from Advise leaves the connection point that Init may just have set
					// in place, ready for the next attempt, with no helper added.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Each helper has its own field per event, so matching on this
								// field alone is what ties the removal to this event.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// Example: three subscriptions, two on this event and one on
									// OnLerValor. The three removals see counts 3, 2 and 1, and
									// only the last one releases.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnAbrirRelatorioGerencial field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnAbrirRelatorioGerencialEventHandler OnAbrirRelatorioGerencial
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The connection point used here is the one shared with every event, so this
					// Advise adds one more sink to the same connection point.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirRelatorioGerencialDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						// A do-while behind a positive-count test behaves as a plain while loop
						// over indices 0 to count - 1.
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirRelatorioGerencialDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnAbrirRelatorioGerencialDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										// Clearing both fields together keeps the rule that a
										// non-null list always has a connection point to unadvise
										// with.
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnEfetuarFormaPagamento field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnEfetuarFormaPagamentoEventHandler OnEfetuarFormaPagamento
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Advise receives the helper itself, so the object keeps its own reference to
					// the helper until Unadvise.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnEfetuarFormaPagamentoDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Equals is called on the stored delegate with the removed one as
								// argument. For multicast delegates, their invocation lists must
								// match as well.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnEfetuarFormaPagamentoDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnEfetuarFormaPagamentoDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// Unadvise uses the connection point field, which the
									// invariant above guarantees is set while the list exists.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnEncerrarCupomFiscal field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnEncerrarCupomFiscalEventHandler OnEncerrarCupomFiscal
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						// Init only runs under the lock taken above, so its two field writes are
						// never seen half done by another accessor.
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnEncerrarCupomFiscalDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// Entries for other events count too. With ten helpers of which one is for
						// this event, count is 10 and no release follows its removal.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnEncerrarCupomFiscalDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnEncerrarCupomFiscalDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Reached only on the removal that empties the list,
										// whichever event that helper was for.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnFecharComprovanteNaoFiscalVinculado field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler OnFecharComprovanteNaoFiscalVinculado
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					// Set after the cookie and before the list insert; the list never holds a
					// helper whose delegate field for this event is unset.
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						// With count 0 nothing can match, so the connection point is not released
						// either.
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										// The next add on any event sees both fields null and
										// starts over with Init.
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnFecharRelatorioGerencial field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnFecharRelatorioGerencialEventHandler OnFecharRelatorioGerencial
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The cookie returned by Advise is kept as given and only passed back to
					// Unadvise later.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharRelatorioGerencialDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// The first helper that satisfies both tests ends the search;
								// later duplicates stay advised.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharRelatorioGerencialDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnFecharRelatorioGerencialDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										// The list object is dropped rather than cleared, so no
										// reference to an old list carries into the next Init.
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnGuilhotinar2aViaCupomTEF field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnGuilhotinar2aViaCupomTEFEventHandler OnGuilhotinar2aViaCupomTEF
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					// The delegate is stored on the helper that Advise registered, the same one
					// whose cookie was recorded.
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnGuilhotinar2aViaCupomTEFDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// Taking Count under the lock means no other accessor can add or remove
						// entries while the loop runs.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnGuilhotinar2aViaCupomTEFDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnGuilhotinar2aViaCupomTEFDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									// Example: one helper left for this event after all others
									// were removed. Count is 1, so this removal releases the
									// connection point.
									if (count <= 1)
									{
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnImpressoraTemPapel field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnImpressoraTemPapelEventHandler OnImpressoraTemPapel
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						// Because Init runs inside the try, its exceptions also pass through the
						// finally below, which releases the lock.
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnImpressoraTemPapelDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Two subscriptions with equal delegates are indistinguishable
								// here; -= always ends the earlier one first.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnImpressoraTemPapelDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnImpressoraTemPapelDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Unadvise has returned for the last cookie before this
										// release runs.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnImprimirLeituraX field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnImprimirLeituraXEventHandler OnImprimirLeituraX
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Every successful add produces one more connection, so n subscriptions mean n
					// cookies held in n helpers.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirLeituraXDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// The null test must come first, since calling Equals on an unset
								// field would throw NullReferenceException.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirLeituraXDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirLeituraXDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// After this release the instance holds only the
										// container, as right after construction.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnImprimirRelatorioGerencial field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnImprimirRelatorioGerencialEventHandler OnImprimirRelatorioGerencial
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					// Only this field is written on the new helper; the fields of the other events
					// are left as the helper's constructor set them.
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirRelatorioGerencialDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// A handler subscribed only to another event is never matched
								// here, even if it compares equal to value.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirRelatorioGerencialDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnImprimirRelatorioGerencialDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Reached only when this removal took the helper list from
										// one entry to none.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnIniciarFechamentoCupomFiscal field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnIniciarFechamentoCupomFiscalEventHandler OnIniciarFechamentoCupomFiscal
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						// The first subscription to this event after a release pays for one
						// FindConnectionPoint call; later ones reuse the result.
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// Count includes the helpers of all events, since they share this one
						// list.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Helpers are checked one at a time in list order, so the cost
								// grows with the total number of subscriptions across all events.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// The wrapper reference is released here and nowhere else
										// in these accessors.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnTerminarFechamentoCupom field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnTerminarFechamentoCupomEventHandler OnTerminarFechamentoCupom
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// If Advise fails after Init succeeded, the empty list and the found
					// connection point stay. The next add skips Init and tries Advise again.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarFechamentoCupomDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Only helpers carrying this event's delegate can match; every
								// other entry is passed over.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarFechamentoCupomDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarFechamentoCupomDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Example: with helpers for this event and for OnLerValor,
										// removing both in either order releases only on the
										// second removal, when count is 1.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnTerminarCancelamentoMultiplosCartoes field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler OnTerminarCancelamentoMultiplosCartoes
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					// The helper keeps both the cookie and the delegate, so the remove accessor
					// can find it by delegate and end it by cookie.
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// A list left empty by a failed Advise gives count 0 here, and the removal
						// does nothing.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Handlers are compared by value, not by reference, so a freshly
								// created equal delegate is enough to unsubscribe.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// The release follows Unadvise, so the last connection is
										// ended before the reference is dropped.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnUsarComprovanteNaoFiscalVinculado field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler OnUsarComprovanteNaoFiscalVinculado
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The cookie returned here differs per connection, which is what lets a single
					// helper be unadvised without touching the others.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// Duplicate subscriptions of this delegate are removed one per -=,
								// oldest first.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Once this runs, the remove accessors of every event see
										// a null list and return without work.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnSubTotalizarCupom field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnSubTotalizarCupomEventHandler OnSubTotalizarCupom
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The lock stays held across this COM call, so a handler that subscribes from
					// another thread during Advise waits for it.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnSubTotalizarCupomDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// Example: list [helper for OnLimparMensagem, helper for this event,
						// helper for OnLerValor]. Count is 3; a match at index 1 removes it and
						// keeps the connection point.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnSubTotalizarCupomDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnSubTotalizarCupomDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Reached only when count was 1, that is, when this was
										// the one helper left in the list.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnVerificarCupomFiscalAberto field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnVerificarCupomFiscalAbertoEventHandler OnVerificarCupomFiscalAberto
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// Advise is made before the delegate is stored, so a call arriving through
					// this connection before the next line runs finds the delegate field not yet
					// set.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnVerificarCupomFiscalAbertoDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// A handler built from the same instance and method as the stored
								// one matches, even if it is a different delegate object.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnVerificarCupomFiscalAbertoDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnVerificarCupomFiscalAbertoDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Dropping the connection point here means a later Init
										// asks the container for it again rather than reusing this
										// wrapper.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Stores its handler in the helper's OnInterromperColetaDados field.
		/// </summary>
		public event IEasyTEFCliSiTefEvents_OnInterromperColetaDadosEventHandler OnInterromperColetaDados
		{
			add
			{
				IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = null;
				try
				{
					Monitor.Enter(this);
					if (this.m_ConnectionPoint == null)
					{
						this.Init();
					}
					iEasyTEFCliSiTefEvents_SinkHelper = new IEasyTEFCliSiTefEvents_SinkHelper();
					int dwCookie = 0;
					// The subscription counts toward the shared list only if this call returns; on
					// a throw the event simply gains no handler.
					this.m_ConnectionPoint.Advise(iEasyTEFCliSiTefEvents_SinkHelper, out dwCookie);
					iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie = dwCookie;
					iEasyTEFCliSiTefEvents_SinkHelper.m_OnInterromperColetaDadosDelegate = value;
					this.m_aEventSinkHelpers.Add(iEasyTEFCliSiTefEvents_SinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				try
				{
					Monitor.Enter(this);
					if (this.m_aEventSinkHelpers != null)
					{
						// The helper list and its count here cover every event in this class, not
						// just this one.
						int count = this.m_aEventSinkHelpers.Count;
						int i = 0;
						if (0 < count)
						{
							do
							{
								IEasyTEFCliSiTefEvents_SinkHelper iEasyTEFCliSiTefEvents_SinkHelper = (IEasyTEFCliSiTefEvents_SinkHelper)this.m_aEventSinkHelpers[i];
								// The search stops at the first match, leaving any later helper
								// with an equal delegate advised.
								if (iEasyTEFCliSiTefEvents_SinkHelper.m_OnInterromperColetaDadosDelegate != null && iEasyTEFCliSiTefEvents_SinkHelper.m_OnInterromperColetaDadosDelegate.Equals(value))
								{
									this.m_aEventSinkHelpers.RemoveAt(i);
									this.m_ConnectionPoint.Unadvise(iEasyTEFCliSiTefEvents_SinkHelper.m_dwCookie);
									if (count <= 1)
									{
										// Last point in these accessors where the connection point
										// is released; the container reference stays for a later
										// Init.
										Marshal.ReleaseComObject(this.m_ConnectionPoint);
										this.m_ConnectionPoint = null;
										this.m_aEventSinkHelpers = null;
									}
									break;
								}
								i++;
							}
							while (i < count);
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}
		/// <summary>
		/// Dispose runs finalization directly, which unadvises every subscribed handler.
		/// </summary>
		public void Dispose()
		{
			// Invokes Object.Finalize on this instance through reflection. The call dispatches
			// virtually, so this class's finalizer runs if it has one, and any exception it throws
			// reaches the caller wrapped in TargetInvocationException.
			typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			// Finalization has already run, so the garbage collector is told not to run it again
			// for this object. If the Invoke above throws, this line is not reached and the
			// finalizer stays registered.
			GC.SuppressFinalize(this);
		}
	}
}
