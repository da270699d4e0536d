/*
 * Gives ApiEventSource delegate types and public events, and lets subscribers be added or removed
 * from any thread without taking a lock. Each event's add and remove accessor works on the event's
 * own backing field, named after the event with an Event suffix. It reads a snapshot of the field
 * and builds a new invocation list from it with Delegate.Combine or Delegate.Remove. It then
 * installs that list with Interlocked.CompareExchange and retries if another thread changed the
 * field in between. Code that raises an event reads the same backing field. No call order is
 * needed between the accessors.
 */
using System;
using System.Collections.Generic;
using System.Threading;
using IBApi;

namespace TWSAPI_VBSample
{
    partial class ApiEventSource : EWrapper
    {
        /// <summary>
        /// Handler shape for VerifyCompleted: a Boolean and a string. Any method added to the event
        /// must match it exactly.
        /// </summary>
        public delegate void VerifyCompletedEventHandler(Boolean b, string s);
        /// <summary>
        /// Explicit accessors replace the compiler-generated ones, so the invocation list is stored
        /// in VerifyCompletedEvent and changed only through the compare-and-swap loops below.
        /// </summary>
        public event VerifyCompletedEventHandler VerifyCompleted
        {
            // Lock-free subscribe. If two threads add at once, one exchange fails and that thread
            // rebuilds its list from the newer field value, so neither addition is lost. For
            // example, thread 1 reads [A] while thread 2 installs [A,B]; thread 1's exchange
            // returns [A,B], and its retry stores [A,B,C].
            add
            {
                // Holds the field value last seen. It starts as a plain read, and after each
                // failed exchange it takes the value CompareExchange returned, so the field is not
                // read again.
                VerifyCompletedEventHandler VerifyCompletedHandler;
                VerifyCompletedHandler = VerifyCompletedEvent;
                VerifyCompletedEventHandler PreviousHandler;
                do
                {
                    // The snapshot the new list is built from. The exchange below succeeds only if
                    // the field still holds this exact instance.
                    PreviousHandler = VerifyCompletedHandler;
                    // Combine returns a new delegate and leaves the snapshot untouched, which
                    // makes a retry harmless. If the snapshot is null, the result is value itself.
                    // From [A,B] it yields [A,B,C]. A null value gives back the snapshot. Adding
                    // the same handler twice puts it in the list twice, so it runs twice per
                    // raise.
                    VerifyCompletedEventHandler CombinedHandler = (VerifyCompletedEventHandler)Delegate.Combine(PreviousHandler, value);
                    // Stores CombinedHandler only if the field still references PreviousHandler,
                    // and always returns what the field held before the call. A returned value
                    // that differs from the snapshot means another thread got in first, and the
                    // loop goes round again.
                    VerifyCompletedHandler = Interlocked.CompareExchange(ref VerifyCompletedEvent, CombinedHandler, PreviousHandler);
                } while (VerifyCompletedHandler != PreviousHandler);
            }
            // Lock-free unsubscribe, using the same snapshot, rebuild and exchange cycle as add,
            // so concurrent adds and removes all end up in the final list.
            remove
            {
                // Starting snapshot for the removal loop. On a retry it is replaced by the value
                // the failed exchange returned.
                VerifyCompletedEventHandler VerifyCompletedHandler;
                VerifyCompletedHandler = VerifyCompletedEvent;
                VerifyCompletedEventHandler PreviousHandler;
                do
                {
                    // The list the removal is computed from. It must be the same instance that
                    // CompareExchange compares against.
                    PreviousHandler = VerifyCompletedHandler;
                    // Remove drops the last occurrence of value's invocation list. From [A,B,A],
                    // removing A gives [A,B]. If value is absent, the snapshot comes back
                    // unchanged and the exchange just writes the same instance back. Removing the
                    // only handler gives null, so the field can become null again.
                    VerifyCompletedEventHandler RemovedHandler = (VerifyCompletedEventHandler)Delegate.Remove(PreviousHandler, value);
                    // Installs the shortened list only if no other thread changed the field since
                    // the snapshot; otherwise the returned value drives a retry.
                    VerifyCompletedHandler = Interlocked.CompareExchange(ref VerifyCompletedEvent, RemovedHandler, PreviousHandler);
                } while (VerifyCompletedHandler != PreviousHandler);
            }
        }



        /// <summary>
        /// Handler shape for VerifyMessageAPI: a single string argument.
        /// </summary>
        public delegate void VerifyMessageAPIEventHandler(string s);
        /// <summary>
        /// Backed by VerifyMessageAPIEvent. The accessors follow the same compare-and-swap cycle as
        /// VerifyCompleted, with this delegate type.
        /// </summary>
        public event VerifyMessageAPIEventHandler VerifyMessageAPI
        {
            // Adds value to VerifyMessageAPIEvent, retrying until no other thread has swapped the
            // field between its read and the exchange.
            add
            {
                VerifyMessageAPIEventHandler VerifyMessageAPIHandler;
                VerifyMessageAPIHandler = VerifyMessageAPIEvent;
                VerifyMessageAPIEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyMessageAPIHandler;
                    // With no subscribers yet, the field is null and Combine returns value alone.
                    // That single handler becomes the whole list.
                    VerifyMessageAPIEventHandler CombinedHandler = (VerifyMessageAPIEventHandler)Delegate.Combine(PreviousHandler, value);
                    // Returned value equals the snapshot only when this thread's list was
                    // installed, which ends the loop.
                    VerifyMessageAPIHandler = Interlocked.CompareExchange(ref VerifyMessageAPIEvent, CombinedHandler, PreviousHandler);
                } while (VerifyMessageAPIHandler != PreviousHandler);
            }
            // Removes value from VerifyMessageAPIEvent under the same retry rule as add.
            remove
            {
                VerifyMessageAPIEventHandler VerifyMessageAPIHandler;
                VerifyMessageAPIHandler = VerifyMessageAPIEvent;
                VerifyMessageAPIEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyMessageAPIHandler;
                    // Unsubscribing a handler that was never added changes nothing.
                    // Delegate.Remove hands back the snapshot and the loop ends after one pass.
                    VerifyMessageAPIEventHandler RemovedHandler = (VerifyMessageAPIEventHandler)Delegate.Remove(PreviousHandler, value);
                    VerifyMessageAPIHandler = Interlocked.CompareExchange(ref VerifyMessageAPIEvent, RemovedHandler, PreviousHandler);
                } while (VerifyMessageAPIHandler != PreviousHandler);
            }
        }



        /// <summary>
        /// Handler shape for VerifyAndAuthCompleted: a Boolean and a string, the same parameters as
        /// VerifyCompleted. It is still a distinct delegate type, so a delegate instance of one
        /// type cannot be added to the other event without wrapping.
        /// </summary>
        public delegate void VerifyAndAuthCompletedEventHandler(Boolean b, string s);
        /// <summary>
        /// Backed by VerifyAndAuthCompletedEvent, with the same lock-free accessors.
        /// </summary>
        public event VerifyAndAuthCompletedEventHandler VerifyAndAuthCompleted
        {
            // Each pass allocates a new combined delegate. Under heavy contention several lists
            // may be built and thrown away before one exchange wins.
            add
            {
                VerifyAndAuthCompletedEventHandler VerifyAndAuthCompletedHandler;
                VerifyAndAuthCompletedHandler = VerifyAndAuthCompletedEvent;
                VerifyAndAuthCompletedEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyAndAuthCompletedHandler;
                    VerifyAndAuthCompletedEventHandler CombinedHandler = (VerifyAndAuthCompletedEventHandler)Delegate.Combine(PreviousHandler, value);
                    // Compares by reference. A list built from an older snapshot can never
                    // overwrite a newer one.
                    VerifyAndAuthCompletedHandler = Interlocked.CompareExchange(ref VerifyAndAuthCompletedEvent, CombinedHandler, PreviousHandler);
                } while (VerifyAndAuthCompletedHandler != PreviousHandler);
            }
            // Removal from VerifyAndAuthCompletedEvent. A handler added twice needs two removals
            // before it stops running.
            remove
            {
                VerifyAndAuthCompletedEventHandler VerifyAndAuthCompletedHandler;
                VerifyAndAuthCompletedHandler = VerifyAndAuthCompletedEvent;
                VerifyAndAuthCompletedEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyAndAuthCompletedHandler;
                    // Only one occurrence is removed per call. Delegate.Remove takes the last
                    // matching run and leaves earlier copies in place.
                    VerifyAndAuthCompletedEventHandler RemovedHandler = (VerifyAndAuthCompletedEventHandler)Delegate.Remove(PreviousHandler, value);
                    VerifyAndAuthCompletedHandler = Interlocked.CompareExchange(ref VerifyAndAuthCompletedEvent, RemovedHandler, PreviousHandler);
                } while (VerifyAndAuthCompletedHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for VerifyAndAuthMessageAPI: one string.
        /// </summary>
        public delegate void VerifyAndAuthMessageAPIEventHandler(string s);
        /// <summary>
        /// Backed by VerifyAndAuthMessageAPIEvent.
        /// </summary>
        public event VerifyAndAuthMessageAPIEventHandler VerifyAndAuthMessageAPI
        {
            // Subscription follows the read, combine, exchange and retry sequence shown for
            // VerifyCompleted.
            add
            {
                VerifyAndAuthMessageAPIEventHandler VerifyAndAuthMessageAPIHandler;
                VerifyAndAuthMessageAPIHandler = VerifyAndAuthMessageAPIEvent;
                VerifyAndAuthMessageAPIEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyAndAuthMessageAPIHandler;
                    // Order in the combined list is the order of successful adds, and a multicast
                    // call runs handlers in that order.
                    VerifyAndAuthMessageAPIEventHandler CombinedHandler = (VerifyAndAuthMessageAPIEventHandler)Delegate.Combine(PreviousHandler, value);
                    VerifyAndAuthMessageAPIHandler = Interlocked.CompareExchange(ref VerifyAndAuthMessageAPIEvent, CombinedHandler, PreviousHandler);
                } while (VerifyAndAuthMessageAPIHandler != PreviousHandler);
            }
            // Unsubscription for VerifyAndAuthMessageAPI. If the retry loop sees an empty field,
            // Delegate.Remove on null returns null and the exchange stores null again.
            remove
            {
                VerifyAndAuthMessageAPIEventHandler VerifyAndAuthMessageAPIHandler;
                VerifyAndAuthMessageAPIHandler = VerifyAndAuthMessageAPIEvent;
                VerifyAndAuthMessageAPIEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = VerifyAndAuthMessageAPIHandler;
                    VerifyAndAuthMessageAPIEventHandler RemovedHandler = (VerifyAndAuthMessageAPIEventHandler)Delegate.Remove(PreviousHandler, value);
                    VerifyAndAuthMessageAPIHandler = Interlocked.CompareExchange(ref VerifyAndAuthMessageAPIEvent, RemovedHandler, PreviousHandler);
                } while (VerifyAndAuthMessageAPIHandler != PreviousHandler);
            }
        }


        /// <summary>
        /// Handler shape for FamilyCodes: an array of FamilyCode. Every handler in one raise
        /// receives the same array reference, so a change one handler makes to its elements is seen
        /// by handlers that run after it.
        /// </summary>
        public delegate void FamilyCodesEventHandler(FamilyCode[] fc);
        /// <summary>
        /// Backed by FamilyCodesEvent.
        /// </summary>
        public event FamilyCodesEventHandler FamilyCodes
        {
            // Concurrent subscribers to FamilyCodes are serialised by the exchange, not by a lock.
            // No thread blocks; a losing thread only loops.
            add
            {
                FamilyCodesEventHandler FamilyCodesHandler;
                FamilyCodesHandler = FamilyCodesEvent;
                FamilyCodesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = FamilyCodesHandler;
                    // Combine keeps the element type-safe because the cast to
                    // FamilyCodesEventHandler matches the field's type. A mismatched delegate type
                    // would fail at this cast.
                    FamilyCodesEventHandler CombinedHandler = (FamilyCodesEventHandler)Delegate.Combine(PreviousHandler, value);
                    FamilyCodesHandler = Interlocked.CompareExchange(ref FamilyCodesEvent, CombinedHandler, PreviousHandler);
                } while (FamilyCodesHandler != PreviousHandler);
            }
            // Removes a FamilyCodes subscriber. It ends as soon as one exchange finds the field
            // unchanged since its snapshot.
            remove
            {
                FamilyCodesEventHandler FamilyCodesHandler;
                FamilyCodesHandler = FamilyCodesEvent;
                FamilyCodesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = FamilyCodesHandler;
                    FamilyCodesEventHandler RemovedHandler = (FamilyCodesEventHandler)Delegate.Remove(PreviousHandler, value);
                    FamilyCodesHandler = Interlocked.CompareExchange(ref FamilyCodesEvent, RemovedHandler, PreviousHandler);
                } while (FamilyCodesHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for SymbolSamples: an int and an array of ContractDescription. As with any
        /// array argument, all handlers share the one instance.
        /// </summary>
        public delegate void SymbolSamplesEventHandler(int reqId, ContractDescription[] contractDescriptions);
        /// <summary>
        /// Backed by SymbolSamplesEvent.
        /// </summary>
        public event SymbolSamplesEventHandler SymbolSamples
        {
            // Adding to SymbolSamples. A second thread's add during this loop leads to one retry,
            // not a lost handler.
            add
            {
                SymbolSamplesEventHandler SymbolSamplesHandler;
                SymbolSamplesHandler = SymbolSamplesEvent;
                SymbolSamplesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = SymbolSamplesHandler;
                    // From an empty field this yields just value. From [X] it yields [X, value].
                    SymbolSamplesEventHandler CombinedHandler = (SymbolSamplesEventHandler)Delegate.Combine(PreviousHandler, value);
                    SymbolSamplesHandler = Interlocked.CompareExchange(ref SymbolSamplesEvent, CombinedHandler, PreviousHandler);
                } while (SymbolSamplesHandler != PreviousHandler);
            }
            // Removing from SymbolSamples, with the same last-occurrence rule as the other remove
            // accessors.
            remove
            {
                SymbolSamplesEventHandler SymbolSamplesHandler;
                SymbolSamplesHandler = SymbolSamplesEvent;
                SymbolSamplesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = SymbolSamplesHandler;
                    SymbolSamplesEventHandler RemovedHandler = (SymbolSamplesEventHandler)Delegate.Remove(PreviousHandler, value);
                    SymbolSamplesHandler = Interlocked.CompareExchange(ref SymbolSamplesEvent, RemovedHandler, PreviousHandler);
                } while (SymbolSamplesHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for BondContractDetails: an int and a ContractDetails object, passed as
        /// the same reference to each handler.
        /// </summary>
        public delegate void BondContractDetailsEventHandler(int reqId, ContractDetails contractDetails);
        /// <summary>
        /// Backed by BondContractDetailsEvent.
        /// </summary>
        public event BondContractDetailsEventHandler BondContractDetails
        {
            // Same lock-free add. The accessor never raises the event itself; it only replaces the
            // stored list.
            add
            {
                BondContractDetailsEventHandler BondContractDetailsHandler;
                BondContractDetailsHandler = BondContractDetailsEvent;
                BondContractDetailsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = BondContractDetailsHandler;
                    BondContractDetailsEventHandler CombinedHandler = (BondContractDetailsEventHandler)Delegate.Combine(PreviousHandler, value);
                    // A successful exchange returns PreviousHandler itself, which is what lets the
                    // while test end the loop.
                    BondContractDetailsHandler = Interlocked.CompareExchange(ref BondContractDetailsEvent, CombinedHandler, PreviousHandler);
                } while (BondContractDetailsHandler != PreviousHandler);
            }
            // Same lock-free remove for BondContractDetails.
            remove
            {
                BondContractDetailsEventHandler BondContractDetailsHandler;
                BondContractDetailsHandler = BondContractDetailsEvent;
                BondContractDetailsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = BondContractDetailsHandler;
                    BondContractDetailsEventHandler RemovedHandler = (BondContractDetailsEventHandler)Delegate.Remove(PreviousHandler, value);
                    BondContractDetailsHandler = Interlocked.CompareExchange(ref BondContractDetailsEvent, RemovedHandler, PreviousHandler);
                } while (BondContractDetailsHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for MktDepthExchanges: an array of DepthMktDataDescription shared by all
        /// handlers in a raise.
        /// </summary>
        public delegate void MktDepthExchangesEventHandler(DepthMktDataDescription[] depthMktDataDescriptions);
        /// <summary>
        /// Backed by MktDepthExchangesEvent.
        /// </summary>
        public event MktDepthExchangesEventHandler MktDepthExchanges
        {
            // Subscribes to MktDepthExchanges by building a new list and swapping it in
            // atomically.
            add
            {
                MktDepthExchangesEventHandler MktDepthExchangesHandler;
                MktDepthExchangesHandler = MktDepthExchangesEvent;
                MktDepthExchangesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = MktDepthExchangesHandler;
                    MktDepthExchangesEventHandler CombinedHandler = (MktDepthExchangesEventHandler)Delegate.Combine(PreviousHandler, value);
                    MktDepthExchangesHandler = Interlocked.CompareExchange(ref MktDepthExchangesEvent, CombinedHandler, PreviousHandler);
                } while (MktDepthExchangesHandler != PreviousHandler);
            }
            // Unsubscribes from MktDepthExchanges. A delegate that was never subscribed leaves the
            // field as it was.
            remove
            {
                MktDepthExchangesEventHandler MktDepthExchangesHandler;
                MktDepthExchangesHandler = MktDepthExchangesEvent;
                MktDepthExchangesEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = MktDepthExchangesHandler;
                    MktDepthExchangesEventHandler RemovedHandler = (MktDepthExchangesEventHandler)Delegate.Remove(PreviousHandler, value);
                    MktDepthExchangesHandler = Interlocked.CompareExchange(ref MktDepthExchangesEvent, RemovedHandler, PreviousHandler);
                } while (MktDepthExchangesHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for TickNews: an int, an Int64 and four strings. Int64 keeps the full
        /// 64-bit value that the second parameter receives.
        /// </summary>
        public delegate void TickNewsEventHandler(int tickerId, Int64 timeStamp, string providerCode, string articleId, string headline, string extraData);
        /// <summary>
        /// Backed by TickNewsEvent.
        /// </summary>
        public event TickNewsEventHandler TickNews
        {
            // Lock-free subscribe for TickNews. Other threads that read TickNewsEvent see either
            // the old list or the new one, never a partly built list, because delegates are
            // immutable.
            add
            {
                TickNewsEventHandler TickNewsHandler;
                TickNewsHandler = TickNewsEvent;
                TickNewsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickNewsHandler;
                    TickNewsEventHandler CombinedHandler = (TickNewsEventHandler)Delegate.Combine(PreviousHandler, value);
                    TickNewsHandler = Interlocked.CompareExchange(ref TickNewsEvent, CombinedHandler, PreviousHandler);
                } while (TickNewsHandler != PreviousHandler);
            }
            // Lock-free unsubscribe for TickNews.
            remove
            {
                TickNewsEventHandler TickNewsHandler;
                TickNewsHandler = TickNewsEvent;
                TickNewsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickNewsHandler;
                    TickNewsEventHandler RemovedHandler = (TickNewsEventHandler)Delegate.Remove(PreviousHandler, value);
                    TickNewsHandler = Interlocked.CompareExchange(ref TickNewsEvent, RemovedHandler, PreviousHandler);
                } while (TickNewsHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for SmartComponents: an int and a Dictionary from int to a string-and-char
        /// pair. The dictionary is a single mutable object shared by every handler in one raise.
        /// </summary>
        public delegate void SmartComponentsEventHandler(int reqId, Dictionary<int, KeyValuePair<string, char>> theMap);
        /// <summary>
        /// Backed by SmartComponentsEvent.
        /// </summary>
        public event SmartComponentsEventHandler SmartComponents
        {
            // Adds to SmartComponentsEvent with the compare-and-swap retry.
            add
            {
                SmartComponentsEventHandler SmartComponentsHandler;
                SmartComponentsHandler = SmartComponentsEvent;
                SmartComponentsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = SmartComponentsHandler;
                    SmartComponentsEventHandler CombinedHandler = (SmartComponentsEventHandler)Delegate.Combine(PreviousHandler, value);
                    SmartComponentsHandler = Interlocked.CompareExchange(ref SmartComponentsEvent, CombinedHandler, PreviousHandler);
                } while (SmartComponentsHandler != PreviousHandler);
            }
            // Removes from SmartComponentsEvent with the compare-and-swap retry.
            remove
            {
                SmartComponentsEventHandler SmartComponentsHandler;
                SmartComponentsHandler = SmartComponentsEvent;
                SmartComponentsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = SmartComponentsHandler;
                    SmartComponentsEventHandler RemovedHandler = (SmartComponentsEventHandler)Delegate.Remove(PreviousHandler, value);
                    SmartComponentsHandler = Interlocked.CompareExchange(ref SmartComponentsEvent, RemovedHandler, PreviousHandler);
                } while (SmartComponentsHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for TickReqParams: an int, a double, a String and an int. These are value
        /// types or immutable strings, so no handler can change what the next one receives.
        /// </summary>
        public delegate void TickReqParamsEventHandler(int tickerId, double minTick, String bboExchange, int snapshotPermissions);
        /// <summary>
        /// Backed by TickReqParamsEvent.
        /// </summary>
        public event TickReqParamsEventHandler TickReqParams
        {
            // Subscribes to TickReqParams. This accessor does not check for duplicate
            // subscriptions.
            add
            {
                TickReqParamsEventHandler TickReqParamsHandler;
                TickReqParamsHandler = TickReqParamsEvent;
                TickReqParamsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickReqParamsHandler;
                    TickReqParamsEventHandler CombinedHandler = (TickReqParamsEventHandler)Delegate.Combine(PreviousHandler, value);
                    TickReqParamsHandler = Interlocked.CompareExchange(ref TickReqParamsEvent, CombinedHandler, PreviousHandler);
                } while (TickReqParamsHandler != PreviousHandler);
            }
            // Unsubscribes from TickReqParams, removing one copy of value per call.
            remove
            {
                TickReqParamsEventHandler TickReqParamsHandler;
                TickReqParamsHandler = TickReqParamsEvent;
                TickReqParamsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickReqParamsHandler;
                    TickReqParamsEventHandler RemovedHandler = (TickReqParamsEventHandler)Delegate.Remove(PreviousHandler, value);
                    TickReqParamsHandler = Interlocked.CompareExchange(ref TickReqParamsEvent, RemovedHandler, PreviousHandler);
                } while (TickReqParamsHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for NewsProviders: an array of NewsProvider.
        /// </summary>
        public delegate void NewsProvidersEventHandler(NewsProvider[] newsProviders);
        /// <summary>
        /// Backed by NewsProvidersEvent.
        /// </summary>
        public event NewsProvidersEventHandler NewsProviders
        {
            // Lock-free add for NewsProviders.
            add
            {
                NewsProvidersEventHandler NewsProvidersHandler;
                NewsProvidersHandler = NewsProvidersEvent;
                NewsProvidersEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = NewsProvidersHandler;
                    NewsProvidersEventHandler CombinedHandler = (NewsProvidersEventHandler)Delegate.Combine(PreviousHandler, value);
                    NewsProvidersHandler = Interlocked.CompareExchange(ref NewsProvidersEvent, CombinedHandler, PreviousHandler);
                } while (NewsProvidersHandler != PreviousHandler);
            }
            // Lock-free remove for NewsProviders.
            remove
            {
                NewsProvidersEventHandler NewsProvidersHandler;
                NewsProvidersHandler = NewsProvidersEvent;
                NewsProvidersEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = NewsProvidersHandler;
                    NewsProvidersEventHandler RemovedHandler = (NewsProvidersEventHandler)Delegate.Remove(PreviousHandler, value);
                    NewsProvidersHandler = Interlocked.CompareExchange(ref NewsProvidersEvent, RemovedHandler, PreviousHandler);
                } while (NewsProvidersHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for NewsArticle: two ints and a string.
        /// </summary>
        public delegate void NewsArticleEventHandler(int requestId, int articleType, string articleText);
        /// <summary>
        /// Backed by NewsArticleEvent.
        /// </summary>
        public event NewsArticleEventHandler NewsArticle
        {
            // Adds a NewsArticle handler. A handler added while a raise is in progress is not
            // called by that raise if the raiser already read the field, since the old list is a
            // separate object.
            add
            {
                NewsArticleEventHandler NewsArticleHandler;
                NewsArticleHandler = NewsArticleEvent;
                NewsArticleEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = NewsArticleHandler;
                    NewsArticleEventHandler CombinedHandler = (NewsArticleEventHandler)Delegate.Combine(PreviousHandler, value);
                    NewsArticleHandler = Interlocked.CompareExchange(ref NewsArticleEvent, CombinedHandler, PreviousHandler);
                } while (NewsArticleHandler != PreviousHandler);
            }
            // Removes a NewsArticle handler. The same snapshot rule means a raise already under
            // way may still call it.
            remove
            {
                NewsArticleEventHandler NewsArticleHandler;
                NewsArticleHandler = NewsArticleEvent;
                NewsArticleEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = NewsArticleHandler;
                    NewsArticleEventHandler RemovedHandler = (NewsArticleEventHandler)Delegate.Remove(PreviousHandler, value);
                    NewsArticleHandler = Interlocked.CompareExchange(ref NewsArticleEvent, RemovedHandler, PreviousHandler);
                } while (NewsArticleHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for HistoricalNews: an int and four strings. The second parameter is a
        /// string, not a numeric type.
        /// </summary>
        public delegate void HistoricalNewsEventHandler(int requestId, string time, string providerCode, string articleId, string headline);
        /// <summary>
        /// Backed by HistoricalNewsEvent.
        /// </summary>
        public event HistoricalNewsEventHandler HistoricalNews
        {
            // Lock-free add for HistoricalNews.
            add
            {
                HistoricalNewsEventHandler HistoricalNewsHandler;
                HistoricalNewsHandler = HistoricalNewsEvent;
                HistoricalNewsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalNewsHandler;
                    HistoricalNewsEventHandler CombinedHandler = (HistoricalNewsEventHandler)Delegate.Combine(PreviousHandler, value);
                    HistoricalNewsHandler = Interlocked.CompareExchange(ref HistoricalNewsEvent, CombinedHandler, PreviousHandler);
                } while (HistoricalNewsHandler != PreviousHandler);
            }
            // Lock-free remove for HistoricalNews.
            remove
            {
                HistoricalNewsEventHandler HistoricalNewsHandler;
                HistoricalNewsHandler = HistoricalNewsEvent;
                HistoricalNewsEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalNewsHandler;
                    HistoricalNewsEventHandler RemovedHandler = (HistoricalNewsEventHandler)Delegate.Remove(PreviousHandler, value);
                    HistoricalNewsHandler = Interlocked.CompareExchange(ref HistoricalNewsEvent, RemovedHandler, PreviousHandler);
                } while (HistoricalNewsHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for HistoricalNewsEnd: an int and a bool.
        /// </summary>
        public delegate void HistoricalNewsEndEventHandler(int requestId, bool hasMore);
        /// <summary>
        /// Backed by HistoricalNewsEndEvent.
        /// </summary>
        public event HistoricalNewsEndEventHandler HistoricalNewsEnd
        {
            // Adds to HistoricalNewsEndEvent, retrying on contention.
            add
            {
                HistoricalNewsEndEventHandler HistoricalNewsEndHandler;
                HistoricalNewsEndHandler = HistoricalNewsEndEvent;
                HistoricalNewsEndEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalNewsEndHandler;
                    HistoricalNewsEndEventHandler CombinedHandler = (HistoricalNewsEndEventHandler)Delegate.Combine(PreviousHandler, value);
                    HistoricalNewsEndHandler = Interlocked.CompareExchange(ref HistoricalNewsEndEvent, CombinedHandler, PreviousHandler);
                } while (HistoricalNewsEndHandler != PreviousHandler);
            }
            // Removes from HistoricalNewsEndEvent, retrying on contention.
            remove
            {
                HistoricalNewsEndEventHandler HistoricalNewsEndHandler;
                HistoricalNewsEndHandler = HistoricalNewsEndEvent;
                HistoricalNewsEndEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalNewsEndHandler;
                    HistoricalNewsEndEventHandler RemovedHandler = (HistoricalNewsEndEventHandler)Delegate.Remove(PreviousHandler, value);
                    HistoricalNewsEndHandler = Interlocked.CompareExchange(ref HistoricalNewsEndEvent, RemovedHandler, PreviousHandler);
                } while (HistoricalNewsEndHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for RerouteMktDataReq: two ints and a String. It has the same parameter
        /// list as RerouteMktDepthReq below but is a separate delegate type.
        /// </summary>
        public delegate void RerouteMktDataReqEventHandler(int reqId, int conId, String exchange);
        /// <summary>
        /// Backed by RerouteMktDataReqEvent.
        /// </summary>
        public event RerouteMktDataReqEventHandler RerouteMktDataReq
        {
            // Lock-free add for RerouteMktDataReq.
            add
            {
                RerouteMktDataReqEventHandler RerouteMktDataReqHandler;
                RerouteMktDataReqHandler = RerouteMktDataReqEvent;
                RerouteMktDataReqEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = RerouteMktDataReqHandler;
                    RerouteMktDataReqEventHandler CombinedHandler = (RerouteMktDataReqEventHandler)Delegate.Combine(PreviousHandler, value);
                    RerouteMktDataReqHandler = Interlocked.CompareExchange(ref RerouteMktDataReqEvent, CombinedHandler, PreviousHandler);
                } while (RerouteMktDataReqHandler != PreviousHandler);
            }
            // Lock-free remove for RerouteMktDataReq.
            remove
            {
                RerouteMktDataReqEventHandler RerouteMktDataReqHandler;
                RerouteMktDataReqHandler = RerouteMktDataReqEvent;
                RerouteMktDataReqEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = RerouteMktDataReqHandler;
                    RerouteMktDataReqEventHandler RemovedHandler = (RerouteMktDataReqEventHandler)Delegate.Remove(PreviousHandler, value);
                    RerouteMktDataReqHandler = Interlocked.CompareExchange(ref RerouteMktDataReqEvent, RemovedHandler, PreviousHandler);
                } while (RerouteMktDataReqHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for RerouteMktDepthReq: two ints and a String.
        /// </summary>
        public delegate void RerouteMktDepthReqEventHandler(int reqId, int conId, String exchange);
        /// <summary>
        /// Backed by RerouteMktDepthReqEvent. Its list is independent of RerouteMktDataReqEvent, so
        /// subscribing to one never affects the other.
        /// </summary>
        public event RerouteMktDepthReqEventHandler RerouteMktDepthReq
        {
            // Lock-free add for RerouteMktDepthReq.
            add
            {
                RerouteMktDepthReqEventHandler RerouteMktDepthReqHandler;
                RerouteMktDepthReqHandler = RerouteMktDepthReqEvent;
                RerouteMktDepthReqEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = RerouteMktDepthReqHandler;
                    RerouteMktDepthReqEventHandler CombinedHandler = (RerouteMktDepthReqEventHandler)Delegate.Combine(PreviousHandler, value);
                    RerouteMktDepthReqHandler = Interlocked.CompareExchange(ref RerouteMktDepthReqEvent, CombinedHandler, PreviousHandler);
                } while (RerouteMktDepthReqHandler != PreviousHandler);
            }
            // Lock-free remove for RerouteMktDepthReq.
            remove
            {
                RerouteMktDepthReqEventHandler RerouteMktDepthReqHandler;
                RerouteMktDepthReqHandler = RerouteMktDepthReqEvent;
                RerouteMktDepthReqEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = RerouteMktDepthReqHandler;
                    RerouteMktDepthReqEventHandler RemovedHandler = (RerouteMktDepthReqEventHandler)Delegate.Remove(PreviousHandler, value);
                    RerouteMktDepthReqHandler = Interlocked.CompareExchange(ref RerouteMktDepthReqEvent, RemovedHandler, PreviousHandler);
                } while (RerouteMktDepthReqHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for MarketRule: an int and an array of PriceIncrement shared across the
        /// handlers of one raise.
        /// </summary>
        public delegate void MarketRuleEventHandler(int marketRuleId, PriceIncrement[] priceIncrements);
        /// <summary>
        /// Backed by MarketRuleEvent.
        /// </summary>
        public event MarketRuleEventHandler MarketRule
        {
            // Subscribes to MarketRule through the compare-and-swap loop.
            add
            {
                MarketRuleEventHandler MarketRuleHandler;
                MarketRuleHandler = MarketRuleEvent;
                MarketRuleEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = MarketRuleHandler;
                    MarketRuleEventHandler CombinedHandler = (MarketRuleEventHandler)Delegate.Combine(PreviousHandler, value);
                    MarketRuleHandler = Interlocked.CompareExchange(ref MarketRuleEvent, CombinedHandler, PreviousHandler);
                } while (MarketRuleHandler != PreviousHandler);
            }
            // Unsubscribes from MarketRule through the compare-and-swap loop.
            remove
            {
                MarketRuleEventHandler MarketRuleHandler;
                MarketRuleHandler = MarketRuleEvent;
                MarketRuleEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = MarketRuleHandler;
                    MarketRuleEventHandler RemovedHandler = (MarketRuleEventHandler)Delegate.Remove(PreviousHandler, value);
                    MarketRuleHandler = Interlocked.CompareExchange(ref MarketRuleEvent, RemovedHandler, PreviousHandler);
                } while (MarketRuleHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for HistoricalTicks: an int, an array of HistoricalTick and a bool.
        /// </summary>
        public delegate void HistoricalTicksEventHandler(int reqId, HistoricalTick[] ticks, bool done);
        /// <summary>
        /// Backed by HistoricalTicksEvent.
        /// </summary>
        public event HistoricalTicksEventHandler HistoricalTicks
        {
            // Lock-free add for HistoricalTicks.
            add
            {
                HistoricalTicksEventHandler HistoricalTicksHandler;
                HistoricalTicksHandler = HistoricalTicksEvent;
                HistoricalTicksEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksHandler;
                    HistoricalTicksEventHandler CombinedHandler = (HistoricalTicksEventHandler)Delegate.Combine(PreviousHandler, value);
                    HistoricalTicksHandler = Interlocked.CompareExchange(ref HistoricalTicksEvent, CombinedHandler, PreviousHandler);
                } while (HistoricalTicksHandler != PreviousHandler);
            }
            // Lock-free remove for HistoricalTicks.
            remove
            {
                HistoricalTicksEventHandler HistoricalTicksHandler;
                HistoricalTicksHandler = HistoricalTicksEvent;
                HistoricalTicksEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksHandler;
                    HistoricalTicksEventHandler RemovedHandler = (HistoricalTicksEventHandler)Delegate.Remove(PreviousHandler, value);
                    HistoricalTicksHandler = Interlocked.CompareExchange(ref HistoricalTicksEvent, RemovedHandler, PreviousHandler);
                } while (HistoricalTicksHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for HistoricalTicksBidAsk: an int, an array of HistoricalTickBidAsk and a
        /// bool. It mirrors HistoricalTicks but with a different element type.
        /// </summary>
        public delegate void HistoricalTicksBidAskEventHandler(int reqId, HistoricalTickBidAsk[] ticks, bool done);
        /// <summary>
        /// Backed by HistoricalTicksBidAskEvent.
        /// </summary>
        public event HistoricalTicksBidAskEventHandler HistoricalTicksBidAsk
        {
            // Lock-free add for HistoricalTicksBidAsk.
            add
            {
                HistoricalTicksBidAskEventHandler HistoricalTicksBidAskHandler;
                HistoricalTicksBidAskHandler = HistoricalTicksBidAskEvent;
                HistoricalTicksBidAskEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksBidAskHandler;
                    HistoricalTicksBidAskEventHandler CombinedHandler = (HistoricalTicksBidAskEventHandler)Delegate.Combine(PreviousHandler, value);
                    HistoricalTicksBidAskHandler = Interlocked.CompareExchange(ref HistoricalTicksBidAskEvent, CombinedHandler, PreviousHandler);
                } while (HistoricalTicksBidAskHandler != PreviousHandler);
            }
            // Lock-free remove for HistoricalTicksBidAsk.
            remove
            {
                HistoricalTicksBidAskEventHandler HistoricalTicksBidAskHandler;
                HistoricalTicksBidAskHandler = HistoricalTicksBidAskEvent;
                HistoricalTicksBidAskEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksBidAskHandler;
                    HistoricalTicksBidAskEventHandler RemovedHandler = (HistoricalTicksBidAskEventHandler)Delegate.Remove(PreviousHandler, value);
                    HistoricalTicksBidAskHandler = Interlocked.CompareExchange(ref HistoricalTicksBidAskEvent, RemovedHandler, PreviousHandler);
                } while (HistoricalTicksBidAskHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for HistoricalTicksLast: an int, an array of HistoricalTickLast and a
        /// bool.
        /// </summary>
        public delegate void HistoricalTicksLastEventHandler(int reqId, HistoricalTickLast[] ticks, bool done);
        /// <summary>
        /// Backed by HistoricalTicksLastEvent.
        /// </summary>
        public event HistoricalTicksLastEventHandler HistoricalTicksLast
        {
            // Lock-free add for HistoricalTicksLast.
            add
            {
                HistoricalTicksLastEventHandler HistoricalTicksLastHandler;
                HistoricalTicksLastHandler = HistoricalTicksLastEvent;
                HistoricalTicksLastEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksLastHandler;
                    HistoricalTicksLastEventHandler CombinedHandler = (HistoricalTicksLastEventHandler)Delegate.Combine(PreviousHandler, value);
                    HistoricalTicksLastHandler = Interlocked.CompareExchange(ref HistoricalTicksLastEvent, CombinedHandler, PreviousHandler);
                } while (HistoricalTicksLastHandler != PreviousHandler);
            }
            // Lock-free remove for HistoricalTicksLast.
            remove
            {
                HistoricalTicksLastEventHandler HistoricalTicksLastHandler;
                HistoricalTicksLastHandler = HistoricalTicksLastEvent;
                HistoricalTicksLastEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = HistoricalTicksLastHandler;
                    HistoricalTicksLastEventHandler RemovedHandler = (HistoricalTicksLastEventHandler)Delegate.Remove(PreviousHandler, value);
                    HistoricalTicksLastHandler = Interlocked.CompareExchange(ref HistoricalTicksLastEvent, RemovedHandler, PreviousHandler);
                } while (HistoricalTicksLastHandler != PreviousHandler);
            }
        }

        /// <summary>
        /// Handler shape for TickByTickAllLast: two ints, a long, a double, an int, a
        /// TickAttribLast object and two strings. The TickAttribLast reference is shared by all
        /// handlers in one raise.
        /// </summary>
        public delegate void TickByTickAllLastEventHandler(int reqId, int tickType, long time, double price, int size, TickAttribLast attribs, string exchange, string specialConditions);
        /// <summary>
        /// Backed by TickByTickAllLastEvent, the last event in this group, with the same accessor
        /// pattern.
        /// </summary>
        public event TickByTickAllLastEventHandler TickByTickAllLast
        {
            // Adds to TickByTickAllLastEvent. As in every accessor here, the loop ends only when
            // its own exchange succeeds.
            add
            {
                TickByTickAllLastEventHandler TickByTickAllLastHandler;
                TickByTickAllLastHandler = TickByTickAllLastEvent;
                TickByTickAllLastEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickByTickAllLastHandler;
                    TickByTickAllLastEventHandler CombinedHandler = (TickByTickAllLastEventHandler)Delegate.Combine(PreviousHandler, value);
                    TickByTickAllLastHandler = Interlocked.CompareExchange(ref TickByTickAllLastEvent, CombinedHandler, PreviousHandler);
                } while (TickByTickAllLastHandler != PreviousHandler);
            }
            // Removes from TickByTickAllLastEvent. Once the last handler is removed the field
            // holds null, and it goes back to a single delegate on the next add.
            remove
            {
                TickByTickAllLastEventHandler TickByTickAllLastHandler;
                TickByTickAllLastHandler = TickByTickAllLastEvent;
                TickByTickAllLastEventHandler PreviousHandler;
                do
                {
                    PreviousHandler = TickByTickAllLastHandler;
                    // From [A,B], removing B gives A alone. Removing A after that gives null.
                    TickByTickAllLastEventHandler RemovedHandler = (TickByTickAllLastEventHandler)Delegate.Remove(PreviousHandler, value);
                    TickByTickAllLastHandler = Interlocked.CompareExchange(ref TickByTickAllLastEvent, RemovedHandler, PreviousHandler);
                } while (TickByTickAllLastHandler != PreviousHandler);
            }
        }
    }
}
