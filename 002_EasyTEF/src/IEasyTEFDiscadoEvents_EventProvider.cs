/*
 * Connects .NET handlers to the events a COM component raises through its outgoing
 * IEasyTEFDiscadoEvents interface. The constructor keeps the component's connection point
 * container. The first add_ call runs Init to look up the connection point. Every add_ creates a
 * sink helper, registers it with Advise, stores the returned cookie and the handler on it, and
 * appends it to one list shared by all events. Each remove_ finds the first helper holding an
 * equal delegate for its event, drops it and calls Unadvise with its cookie; when the last helper
 * of any event goes, the connection point is released and cleared so a later add_ starts the cycle
 * again, and every add_ and remove_ body runs under a lock on the instance.
 */
namespace EasyTEF {
    internal sealed partial class IEasyTEFDiscadoEvents_EventProvider : IEasyTEFDiscadoEvents_Event, System.IDisposable {
        /// <summary>
        /// Set once by the constructor and never cleared in this class; Init goes back to it each
        /// time the connection point has to be looked up again after a full release.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per successful add_ call across every event, not one list per event. It
        /// is null before the first add_ and again after the last helper is removed, and that null
        /// is what makes every remove_ return early.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add_ and reset to null when the helper list empties. add_ methods
        /// test this field while remove_ methods test the list; the two are always set and cleared
        /// together, so either test sees the same state.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Called only from the add_ bodies, with the instance lock held and m_ConnectionPoint
        /// null, so the lookup runs at most once per cycle from the first attach to the last
        /// detach.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
            // The IID of the outgoing event interface. The component must expose it as a
            // connection point, or the lookup fails and no handler can be attached.
            System.Guid iid_sink = typeof(IEasyTEFDiscadoEvents).GUID;
            // With the ComTypes declaration a failure HRESULT surfaces as an exception;
            // m_ConnectionPoint then stays null and no list is created, so the next add_ retries
            // the whole lookup.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid_sink, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // A new empty list on every Init, so a cycle that starts after a full release never
            // sees helpers from the earlier one.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Attaches one handler. The helper is advised before the delegate is stored on it, and its
        /// cookie is kept on the helper because Unadvise needs exactly that value later. Adding the
        /// same delegate twice creates two helpers with two cookies, so the handler runs twice per
        /// event and needs two remove_ calls.
        /// </summary>
        public void add_OnAbrirComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler handler) {
            // Locking on the instance makes Init, Advise and the list append one step with respect
            // to every other add_ and remove_ method; two concurrent first calls would otherwise
            // both run Init.
            lock (this) {
                // True on the first add_ ever and again after a remove_ released the point; in
                // both cases the lookup goes through the container once more.
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the helper never reaches the list, so no remove_ can later
                // pass Unadvise a cookie that was never issued.
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                // Kept on the helper itself because each subscription is undone individually by
                // its own cookie, not by the handler.
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate = handler;
                // The list is shared by every event, so its Count is the total number of live
                // subscriptions of all kinds, which remove_ uses to decide when to release the
                // connection point.
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Detaches the first helper whose handler for this event equals the given delegate.
        /// Delegate equality compares target and method, so a new delegate built from the same
        /// method and object still matches. An unknown or null handler changes nothing.
        /// </summary>
        public void remove_OnAbrirComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler handler) {
            lock (this) {
                // True before any add_ or after the last subscription of any event was removed;
                // nothing is advised then, so there is nothing to undo.
                if (m_aEventSinkHelpers == null)
                    return;
                // Count is read before removal, so the test count <= 1 below means the list held
                // only the helper now being removed.
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Helpers created by other add_ methods leave this field null, and the null
                    // test skips them before Equals is called.
                    if (eventSinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate != null && eventSinkHelper.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate.Equals(handler)) {
                        // Removing and then breaking keeps the index valid; the loop never runs on
                        // after a RemoveAt has shifted the entries.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // Example: with one handler on each of two events the list holds 2
                        // helpers; removing the first sees count 2 and keeps the point, removing
                        // the second sees count 1 and releases it.
                        if (count <= 1) {
                            // Drops the runtime wrapper's reference to the connection point. The
                            // container stays referenced, so the next add_ can find the point
                            // again through Init.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Clearing the list as well makes later remove_ calls return at once
                            // and lets Init build a new list on the next add_.
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Same steps as the other add_ methods, storing the handler in the helper's
        /// m_OnAbrirRelatorioGerencialDelegate field. That field is the one the matching remove_
        /// compares against, so both methods must name the same field.
        /// </summary>
        public void add_OnAbrirRelatorioGerencial(IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAbrirRelatorioGerencialDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Walks the shared list, skipping helpers whose m_OnAbrirRelatorioGerencialDelegate is
        /// null, and undoes the first match. Example: with three helpers and the match at index 2,
        /// count is 3, so the helper is unadvised but the connection point stays for the other two.
        /// </summary>
        public void remove_OnAbrirRelatorioGerencial(IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAbrirRelatorioGerencialDelegate != null && eventSinkHelper.m_OnAbrirRelatorioGerencialDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Registers a fresh helper even if this handler is already attached, so attaching it twice
        /// yields two Advise cookies and two calls per OnAposTransacaoNegada event.
        /// </summary>
        public void add_OnAposTransacaoNegada(IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposTransacaoNegadaDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes at most one subscription per call; after a double add_ of the same handler, one
        /// remove_ leaves the second helper advised until a second remove_ runs.
        /// </summary>
        public void remove_OnAposTransacaoNegada(IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposTransacaoNegadaDelegate != null && eventSinkHelper.m_OnAposTransacaoNegadaDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // Releases only when this was the last helper of any event, not merely the
                        // last one for OnAposTransacaoNegada.
                        if (count <= 1) {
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
        /// Inside the lock, Init runs first when needed so that both m_ConnectionPoint and the list
        /// exist before Advise and Add use them.
        /// </summary>
        public void add_OnEfetuarFormaPagamento(IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnEfetuarFormaPagamentoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Returns without effect when no helper carries an equal handler, including when handler
        /// is null, because Equals is called on the stored delegate and never matches null.
        /// </summary>
        public void remove_OnEfetuarFormaPagamento(IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnEfetuarFormaPagamentoDelegate != null && eventSinkHelper.m_OnEfetuarFormaPagamentoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the cookie saved by the add_ call that created this
                        // helper; the cookie is set once and never changed afterwards.
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Each successful call adds exactly one entry to m_aEventSinkHelpers, so the list length
        /// equals successful add_ calls minus successful remove_ calls since the last Init.
        /// </summary>
        public void add_OnEncerrarCupomFiscal(IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnEncerrarCupomFiscalDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Example: the list is [x, y] and y holds this handler; count is 2, index 1 matches, y is
        /// removed and unadvised, and because 2 &gt; 1 the connection point remains for x.
        /// </summary>
        public void remove_OnEncerrarCupomFiscal(IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnEncerrarCupomFiscalDelegate != null && eventSinkHelper.m_OnEncerrarCupomFiscalDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Creates a helper whose only set delegate field is
        /// m_OnFecharComprovanteNaoFiscalVinculadoDelegate, so this helper is reachable only
        /// through the matching remove_ method.
        /// </summary>
        public void add_OnFecharComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Undoes one OnFecharComprovanteNaoFiscalVinculado subscription. A helper created by a
        /// different add_ method can never be matched here, even for the same handler object,
        /// because its field for this event is null.
        /// </summary>
        public void remove_OnFecharComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate != null && eventSinkHelper.m_OnFecharComprovanteNaoFiscalVinculadoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // With a single helper left, count is 1 when read, the removal empties the
                        // list, and the point plus the list are cleared together.
                        if (count <= 1) {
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
        /// Calls Init only when the point is null; when earlier subscriptions exist, the same
        /// connection point and list are reused and only a new helper and cookie are added.
        /// </summary>
        public void add_OnFecharRelatorioGerencial(IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnFecharRelatorioGerencialDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Searches in list order, so when duplicates exist the earliest-added helper for
        /// OnFecharRelatorioGerencial is the one removed.
        /// </summary>
        public void remove_OnFecharRelatorioGerencial(IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnFecharRelatorioGerencialDelegate != null && eventSinkHelper.m_OnFecharRelatorioGerencialDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Attaches an OnGerarIdentificador handler by advising a new helper; the cookie is read
        /// from Advise into a local first and then copied onto the helper.
        /// </summary>
        public void add_OnGerarIdentificador(IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnGerarIdentificadorDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Leaves the list unchanged when no helper for OnGerarIdentificador holds an equal
        /// delegate; the loop simply runs out after count iterations.
        /// </summary>
        public void remove_OnGerarIdentificador(IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnGerarIdentificadorDelegate != null && eventSinkHelper.m_OnGerarIdentificadorDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // Example: one OnGerarIdentificador helper and nothing else attached gives
                        // count 1, so the point is released and the next add_ of any event calls
                        // Init again.
                        if (count <= 1) {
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
        /// Stores the handler in m_OnAposImprimir1aViaCupomTEFDelegate after Advise succeeds; the
        /// helper's other delegate fields remain unset.
        /// </summary>
        public void add_OnAposImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposImprimir1aViaCupomTEFDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Finds the helper for OnAposImprimir1aViaCupomTEF by delegate equality, removes it from
        /// the list, then unadvises it with its own cookie.
        /// </summary>
        public void remove_OnAposImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposImprimir1aViaCupomTEFDelegate != null && eventSinkHelper.m_OnAposImprimir1aViaCupomTEFDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Same pattern for OnImpressoraTemPapel; the lock spans Init, Advise and Add, so a
        /// concurrent remove_ cannot release the point between lookup and registration.
        /// </summary>
        public void add_OnImpressoraTemPapel(IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnImpressoraTemPapelDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Example: the list holds [a, b, c] and b holds this handler; count is 3, b is removed at
        /// index 1 and unadvised, and since 3 &gt; 1 the point stays for a and c.
        /// </summary>
        public void remove_OnImpressoraTemPapel(IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnImpressoraTemPapelDelegate != null && eventSinkHelper.m_OnImpressoraTemPapelDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Attaching an OnImprimirRelatorioGerencial handler grows the shared list by one; that
        /// count later decides when the point is released.
        /// </summary>
        public void add_OnImprimirRelatorioGerencial(IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnImprimirRelatorioGerencialDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes one OnImprimirRelatorioGerencial subscription; the release test uses the list
        /// length from before the removal, so it fires only on the final helper.
        /// </summary>
        public void remove_OnImprimirRelatorioGerencial(IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnImprimirRelatorioGerencialDelegate != null && eventSinkHelper.m_OnImprimirRelatorioGerencialDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Runs Init if this is the first subscription since creation or since the last full
        /// release, then advises a helper holding the OnIniciarFechamentoCupomFiscal handler.
        /// </summary>
        public void add_OnIniciarFechamentoCupomFiscal(IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Skips helpers of other events through the null check, then removes and unadvises the
        /// first one holding an equal OnIniciarFechamentoCupomFiscal handler.
        /// </summary>
        public void remove_OnIniciarFechamentoCupomFiscal(IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate != null && eventSinkHelper.m_OnIniciarFechamentoCupomFiscalDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // Releases the point only when this OnIniciarFechamentoCupomFiscal helper
                        // was the single entry left in the shared list.
                        if (count <= 1) {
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
        /// Each call pays for one Advise on the connection point, even for a handler already
        /// attached to OnTerminarFechamentoCupom.
        /// </summary>
        public void add_OnTerminarFechamentoCupom(IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnTerminarFechamentoCupomDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removal order is list order; the helper is taken out of the list before Unadvise is
        /// called on its cookie.
        /// </summary>
        public void remove_OnTerminarFechamentoCupom(IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnTerminarFechamentoCupomDelegate != null && eventSinkHelper.m_OnTerminarFechamentoCupomDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Stores the handler in m_OnTerminarCancelamentoMultiplosCartoesDelegate on a new helper,
        /// which the matching remove_ searches for by equality.
        /// </summary>
        public void add_OnTerminarCancelamentoMultiplosCartoes(IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Undoes one OnTerminarCancelamentoMultiplosCartoes subscription; the break after removal
        /// means only the first equal handler is detached per call.
        /// </summary>
        public void remove_OnTerminarCancelamentoMultiplosCartoes(IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate != null && eventSinkHelper.m_OnTerminarCancelamentoMultiplosCartoesDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Advises a new helper for OnUsarComprovanteNaoFiscalVinculado; an exception from Init or
        /// Advise leaves the list unchanged.
        /// </summary>
        public void add_OnUsarComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Example: the list holds only this event's helper plus one other; count is 2, so after
        /// removal the point stays and one helper remains advised.
        /// </summary>
        public void remove_OnUsarComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate != null && eventSinkHelper.m_OnUsarComprovanteNaoFiscalVinculadoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Same pattern for OnSubTotalizarCupom: look up the point if needed, advise, keep the
        /// cookie and the handler, then append the helper.
        /// </summary>
        public void add_OnSubTotalizarCupom(IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnSubTotalizarCupomDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Returns early when the list is null, which happens before the first add_ and after the
        /// last removal of any event.
        /// </summary>
        public void remove_OnSubTotalizarCupom(IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnSubTotalizarCupomDelegate != null && eventSinkHelper.m_OnSubTotalizarCupomDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // Clears both fields together so that m_ConnectionPoint and
                        // m_aEventSinkHelpers never disagree about whether a cycle is active.
                        if (count <= 1) {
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
        /// Registers a helper for OnValorPersonalizadoReq; the shared list keeps it, and with it
        /// its cookie, alive until the matching remove_ runs.
        /// </summary>
        public void add_OnValorPersonalizadoReq(IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnValorPersonalizadoReqDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Compares the stored OnValorPersonalizadoReq delegate with Equals; a different instance
        /// built from the same method and target counts as equal.
        /// </summary>
        public void remove_OnValorPersonalizadoReq(IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnValorPersonalizadoReqDelegate != null && eventSinkHelper.m_OnValorPersonalizadoReqDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Each OnImprimirLeituraX subscription gets its own helper and cookie, independent of any
        /// other subscriptions on the same connection point.
        /// </summary>
        public void add_OnImprimirLeituraX(IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnImprimirLeituraXDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes the first OnImprimirLeituraX helper with an equal handler and unadvises it;
        /// nothing else in the list moves apart from the shift that RemoveAt causes.
        /// </summary>
        public void remove_OnImprimirLeituraX(IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnImprimirLeituraXDelegate != null && eventSinkHelper.m_OnImprimirLeituraXDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Advises a helper that holds the OnAntesConfirmacao handler; the helper is added to the
        /// list only after Advise has returned a cookie.
        /// </summary>
        public void add_OnAntesConfirmacao(IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAntesConfirmacaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Undoes one OnAntesConfirmacao subscription; an equal handler attached to another event
        /// is left alone because only this event's field is compared.
        /// </summary>
        public void remove_OnAntesConfirmacao(IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAntesConfirmacaoDelegate != null && eventSinkHelper.m_OnAntesConfirmacaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Same pattern for OnAposConfirmacao; a second subscription reuses the connection point
        /// found by the first one.
        /// </summary>
        public void add_OnAposConfirmacao(IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposConfirmacaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Example: two OnAposConfirmacao helpers with the same handler give count 2; the first is
        /// removed at index 0, the other stays advised and the point is kept.
        /// </summary>
        public void remove_OnAposConfirmacao(IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposConfirmacaoDelegate != null && eventSinkHelper.m_OnAposConfirmacaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Attaches an OnAntesNaoConfirmacao handler; Init runs only when no connection point is
        /// currently held.
        /// </summary>
        public void add_OnAntesNaoConfirmacao(IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAntesNaoConfirmacaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Scans at most count entries, read before any removal, and stops at the first
        /// OnAntesNaoConfirmacao helper whose delegate equals handler.
        /// </summary>
        public void remove_OnAntesNaoConfirmacao(IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAntesNaoConfirmacaoDelegate != null && eventSinkHelper.m_OnAntesNaoConfirmacaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Stores the handler in m_OnAposNaoConfirmacaoDelegate after advising, so the matching
        /// remove_ can locate the helper by that field.
        /// </summary>
        public void add_OnAposNaoConfirmacao(IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposNaoConfirmacaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes one OnAposNaoConfirmacao subscription and releases the point only if the shared
        /// list held nothing else.
        /// </summary>
        public void remove_OnAposNaoConfirmacao(IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposNaoConfirmacaoDelegate != null && eventSinkHelper.m_OnAposNaoConfirmacaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Each OnAntesEnviarRequisicao subscription adds one helper to the shared list and one
        /// advise on the connection point.
        /// </summary>
        public void add_OnAntesEnviarRequisicao(IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAntesEnviarRequisicaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// The helper leaves the list before Unadvise; a null list from an earlier full release
        /// makes this call return at once.
        /// </summary>
        public void remove_OnAntesEnviarRequisicao(IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAntesEnviarRequisicaoDelegate != null && eventSinkHelper.m_OnAntesEnviarRequisicaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Registers a helper for OnAposImpressoraNaoResponde through the same lock, Init and
        /// Advise sequence as every other add_ method.
        /// </summary>
        public void add_OnAposImpressoraNaoResponde(IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposImpressoraNaoRespondeDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Undoes the earliest OnAposImpressoraNaoResponde subscription whose handler equals the
        /// argument; later duplicates need further calls.
        /// </summary>
        public void remove_OnAposImpressoraNaoResponde(IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposImpressoraNaoRespondeDelegate != null && eventSinkHelper.m_OnAposImpressoraNaoRespondeDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Stores the handler in m_OnAntesImprimir1aViaCupomTEFDelegate, which differs from the
        /// field used by add_OnAposImprimir1aViaCupomTEF, so the two events never share a helper.
        /// </summary>
        public void add_OnAntesImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAntesImprimir1aViaCupomTEFDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Matches only helpers created by add_OnAntesImprimir1aViaCupomTEF, because all other
        /// helpers leave this delegate field null.
        /// </summary>
        public void remove_OnAntesImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAntesImprimir1aViaCupomTEFDelegate != null && eventSinkHelper.m_OnAntesImprimir1aViaCupomTEFDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Same pattern for OnAposLerRespostaRequisicao; after a full release it triggers a new
        /// connection point lookup through the held container.
        /// </summary>
        public void add_OnAposLerRespostaRequisicao(IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnAposLerRespostaRequisicaoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Example: list [p] where p holds this handler; count 1, p removed and unadvised, then the
        /// point is released and both fields become null.
        /// </summary>
        public void remove_OnAposLerRespostaRequisicao(IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnAposLerRespostaRequisicaoDelegate != null && eventSinkHelper.m_OnAposLerRespostaRequisicaoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Advises a new helper holding the OnInterromperFluxo handler and keeps its cookie for the
        /// later Unadvise.
        /// </summary>
        public void add_OnInterromperFluxo(IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnInterromperFluxoDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes one OnInterromperFluxo subscription; the lock keeps a concurrent add_ from
        /// appending to a list that this call is about to clear.
        /// </summary>
        public void remove_OnInterromperFluxo(IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnInterromperFluxoDelegate != null && eventSinkHelper.m_OnInterromperFluxoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Attaches an OnImpressaoNaoFiscal handler with its own helper and cookie, appended to the
        /// list shared by all events.
        /// </summary>
        public void add_OnImpressaoNaoFiscal(IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null)
                    Init();
                IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = new IEasyTEFDiscadoEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_OnImpressaoNaoFiscalDelegate = handler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        /// <summary>
        /// Removes the first equal OnImpressaoNaoFiscal subscription and, when it was the last
        /// helper of any event, releases the connection point.
        /// </summary>
        public void remove_OnImpressaoNaoFiscal(IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; ++index) {
                    IEasyTEFDiscadoEvents_SinkHelper eventSinkHelper = (IEasyTEFDiscadoEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (eventSinkHelper.m_OnImpressaoNaoFiscalDelegate != null && eventSinkHelper.m_OnImpressaoNaoFiscalDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if (count <= 1) {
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
        /// Takes the source COM object but does no lookup; the connection point is found lazily by
        /// the first add_ call.
        /// </summary>
        public IEasyTEFDiscadoEvents_EventProvider(object container) {
            // The cast to the ComTypes interface queries the object for IConnectionPointContainer
            // and throws InvalidCastException if the object does not implement it.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }

        /// <summary>
        /// Does not take the instance lock that the add_ and remove_ methods use.
        /// </summary>
        public void Dispose() {
            // Runs the class's Finalize logic directly, so disposing performs the same work the
            // finalizer would.
            Finalize();
            // Stops the garbage collector from calling the finalizer later, so that work is not
            // run a second time after Dispose.
            System.GC.SuppressFinalize(this);
        }
    }
}
