/*
 * Declares the `add` and `remove` accessors for the public events of `ApiEventSource`, the class
 * that implements `IBApi.EWrapper`. Each event keeps its subscribers in a delegate field of its
 * own. The accessors never change a list in place: they build a new combined or reduced delegate
 * and install it with `Interlocked.CompareExchange`, retrying until no other thread got in
 * between. Subscribing and unsubscribing can therefore run on any thread without a lock. Any code
 * holding an earlier list keeps a list that does not change, so a handler added while that list is
 * being invoked is only called from the next invocation on.
 */
using System;
using System.Threading;

namespace TWSAPI_VBSample
{
    internal partial class ApiEventSource : IBApi.EWrapper
    {
		/// <summary>
		/// Every add and remove below follows the same read, build and swap loop, each on the
		/// backing field of its own event.
		/// </summary>
		public event TickByTickBidAskEventHandler TickByTickBidAsk
		{
			add
			{
			  // This first read is a plain field read. If it is stale, CompareExchange returns the
			  // fresher value, which seeds the next pass, so staleness costs one extra loop and
			  // not a lost change.
			  TickByTickBidAskEventHandler handler = this.TickByTickBidAskEvent;
			  TickByTickBidAskEventHandler comparand;
			  do
			  {
				// Worked race: thread 1 reads null and builds [A], thread 2 installs [B] first.
				// Thread 1's swap finds [B], returns it, and the retry builds [B, A].
				comparand = handler;
				// The cast is needed because Delegate.Combine returns the base Delegate type. On
				// the first subscription comparand is null and Combine returns value itself.
				TickByTickBidAskEventHandler combined = (TickByTickBidAskEventHandler) Delegate.Combine(comparand, value);
				// CompareExchange stores combined only if the field still holds comparand, and
				// always returns what the field held. If another thread subscribed or unsubscribed
				// in between, the two differ, nothing is written, and the loop retries from the
				// newer list, so neither change is lost.
				handler = Interlocked.CompareExchange<TickByTickBidAskEventHandler>(ref this.TickByTickBidAskEvent, combined, comparand);
			  }
			  while (handler != comparand);
			}
			// Mirrors add, with Delegate.Remove in place of Combine, so both accessors share one
			// retry rule.
			remove
			{
			  TickByTickBidAskEventHandler handler = this.TickByTickBidAskEvent;
			  TickByTickBidAskEventHandler comparand;
			  do
			  {
				comparand = handler;
				// Remove takes out the last occurrence of value. If value is not subscribed it
				// returns comparand unchanged, and the swap writes the same list back. If the last
				// handler goes, the result is null and the field is empty again.
				TickByTickBidAskEventHandler removed = (TickByTickBidAskEventHandler) Delegate.Remove(comparand, value);
				handler = Interlocked.CompareExchange<TickByTickBidAskEventHandler>(ref this.TickByTickBidAskEvent, removed, comparand);
			  }
			  while (handler != comparand);
			}
		  }

	  /// <summary>
	  /// The TickByTickMidPoint subscribers are a different field from the bid-ask list, so a
	  /// handler on one gets no calls from the other.
	  /// </summary>
	  public event TickByTickMidPointEventHandler TickByTickMidPoint
	  {
		  add
		  {
			  TickByTickMidPointEventHandler handler = this.TickByTickMidPointEvent;
			  TickByTickMidPointEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // Subscribing the same handler twice puts it in the list twice, so it runs twice
				  // for each invocation until it is removed twice.
				  TickByTickMidPointEventHandler combined = (TickByTickMidPointEventHandler)Delegate.Combine(comparand, value);
				  // The type argument of CompareExchange is inferred from the field's type here.
				  // This is equivalent to the explicit generic form used above.
				  handler = Interlocked.CompareExchange(ref this.TickByTickMidPointEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  TickByTickMidPointEventHandler handler = this.TickByTickMidPointEvent;
			  TickByTickMidPointEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // With value null, Remove returns comparand, so unsubscribing null changes
				  // nothing.
				  TickByTickMidPointEventHandler removed = (TickByTickMidPointEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.TickByTickMidPointEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }

	  /// <summary>
	  /// OrderBound and OrderBoundProtoBuf use two separate fields, so a subscriber to one is not
	  /// called through the other.
	  /// </summary>
	  public event OrderBoundEventHandler OrderBound
	  {
		  add
		  {
			  OrderBoundEventHandler handler = this.OrderBoundEvent;
			  OrderBoundEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // Adding a null handler gives back comparand from Combine, so the swap stores
				  // the same list and the loop ends.
				  OrderBoundEventHandler combined = (OrderBoundEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.OrderBoundEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  OrderBoundEventHandler handler = this.OrderBoundEvent;
			  OrderBoundEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // Example: for a list [A, B, A], removing A yields [A, B]. Only the later copy
				  // is dropped.
				  OrderBoundEventHandler removed = (OrderBoundEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.OrderBoundEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }

	  /// <summary>
	  /// CompletedOrder follows the same pattern, with its own field.
	  /// </summary>
	  public event CompletedOrderEventHandler CompletedOrder
	  {
		  add
		  {
			  CompletedOrderEventHandler handler = this.CompletedOrderEvent;
			  CompletedOrderEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // A new delegate is built on every pass. A list that has already been read out
				  // of the field is never mutated, so work that is invoking it sees a fixed set of
				  // handlers.
				  CompletedOrderEventHandler combined = (CompletedOrderEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.CompletedOrderEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  CompletedOrderEventHandler handler = this.CompletedOrderEvent;
			  CompletedOrderEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // If another thread replaced the list after the read, this pass's reduced list
				  // is discarded. The removal is then redone against the newer list, so a
				  // concurrent add is not undone.
				  CompletedOrderEventHandler removed = (CompletedOrderEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.CompletedOrderEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }

	  /// <summary>
	  /// CompletedOrdersEnd is a separate event from CompletedOrder, so a listener that needs both
	  /// must subscribe to each one.
	  /// </summary>
	  public event CompletedOrdersEndEventHandler CompletedOrdersEnd
	  {
		  add
		  {
			  CompletedOrdersEndEventHandler handler = this.CompletedOrdersEndEvent;
			  CompletedOrdersEndEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // The retry count depends only on contention. An uncontended subscription
				  // finishes in one pass.
				  CompletedOrdersEndEventHandler combined = (CompletedOrdersEndEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.CompletedOrdersEndEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  CompletedOrdersEndEventHandler handler = this.CompletedOrdersEndEvent;
			  CompletedOrdersEndEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  CompletedOrdersEndEventHandler removed = (CompletedOrdersEndEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.CompletedOrdersEndEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }

	  /// <summary>
	  /// ReplaceFAEnd keeps the same accessor shape; only the field and the delegate type differ.
	  /// </summary>
	  public event ReplaceFAEndEventHandler ReplaceFAEnd
	  {
		  add
		  {
			  ReplaceFAEndEventHandler handler = this.ReplaceFAEndEvent;
			  ReplaceFAEndEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  // Combine appends value after the existing handlers, so handlers are invoked in
				  // the order they were subscribed.
				  ReplaceFAEndEventHandler combined = (ReplaceFAEndEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.ReplaceFAEndEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  ReplaceFAEndEventHandler handler = this.ReplaceFAEndEvent;
			  ReplaceFAEndEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  ReplaceFAEndEventHandler removed = (ReplaceFAEndEventHandler)Delegate.Remove(comparand, value);
				  // Unsubscribing a handler that was never added is harmless: the same list is
				  // stored back in one pass.
				  handler = Interlocked.CompareExchange(ref this.ReplaceFAEndEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }
		/// <summary>
		/// The WshMetaData and WshEventData events keep separate lists and are updated
		/// independently, with no ordering between them.
		/// </summary>
		public event WshMetaDataEventHandler WshMetaData
		{
			add
			{
				WshMetaDataEventHandler handler = this.WshMetaDataEvent;
				WshMetaDataEventHandler comparand;
				do
				{
					comparand = handler;
					WshMetaDataEventHandler combined = (WshMetaDataEventHandler) Delegate.Combine(comparand, value);
					// The explicit generic argument here matches the field's type exactly, so the
					// swap compares and stores that delegate type.
					handler = Interlocked.CompareExchange<WshMetaDataEventHandler>(ref this.WshMetaDataEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				WshMetaDataEventHandler handler = this.WshMetaDataEvent;
				WshMetaDataEventHandler comparand;
				do
				{
					comparand = handler;
					WshMetaDataEventHandler removed = (WshMetaDataEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<WshMetaDataEventHandler>(ref this.WshMetaDataEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// WshEventData uses the same loop.
		/// </summary>
		public event WshEventDataEventHandler WshEventData
		{
			add
			{
				WshEventDataEventHandler handler = this.WshEventDataEvent;
				WshEventDataEventHandler comparand;
				do
				{
					comparand = handler;
					WshEventDataEventHandler combined = (WshEventDataEventHandler) Delegate.Combine(comparand, value);
					// Only a swap that succeeds publishes the new list. Until then, readers of
					// WshEventDataEvent still see the previous one.
					handler = Interlocked.CompareExchange<WshEventDataEventHandler>(ref this.WshEventDataEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				WshEventDataEventHandler handler = this.WshEventDataEvent;
				WshEventDataEventHandler comparand;
				do
				{
					comparand = handler;
					WshEventDataEventHandler removed = (WshEventDataEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<WshEventDataEventHandler>(ref this.WshEventDataEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}
	  /// <summary>
	  /// HistoricalSchedule follows the same add and remove protocol.
	  /// </summary>
	  public event HistoricalScheduleEventHandler HistoricalSchedule
	  {
		  add
		  {
			  HistoricalScheduleEventHandler handler = this.HistoricalScheduleEvent;
			  HistoricalScheduleEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  HistoricalScheduleEventHandler combined = (HistoricalScheduleEventHandler)Delegate.Combine(comparand, value);
				  // A failed swap leaves the field untouched and hands back its current value for
				  // the retry.
				  handler = Interlocked.CompareExchange(ref this.HistoricalScheduleEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  HistoricalScheduleEventHandler handler = this.HistoricalScheduleEvent;
			  HistoricalScheduleEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  HistoricalScheduleEventHandler removed = (HistoricalScheduleEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.HistoricalScheduleEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }
	  /// <summary>
	  /// UserInfo follows the same pattern, on its own field.
	  /// </summary>
	  public event UserInfoEventHandler UserInfo
	  {
		  add
		  {
			  UserInfoEventHandler handler = this.UserInfoEvent;
			  UserInfoEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  UserInfoEventHandler combined = (UserInfoEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.UserInfoEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  UserInfoEventHandler handler = this.UserInfoEvent;
			  UserInfoEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  UserInfoEventHandler removed = (UserInfoEventHandler)Delegate.Remove(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.UserInfoEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }
	  /// <summary>
	  /// CurrentTimeInMillis follows the same pattern.
	  /// </summary>
	  public event CurrentTimeInMillisEventHandler CurrentTimeInMillis
	  {
		  add
		  {
			  CurrentTimeInMillisEventHandler handler = this.CurrentTimeInMillisEvent;
			  CurrentTimeInMillisEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  CurrentTimeInMillisEventHandler combined = (CurrentTimeInMillisEventHandler)Delegate.Combine(comparand, value);
				  handler = Interlocked.CompareExchange(ref this.CurrentTimeInMillisEvent, combined, comparand);
			  }
			  while (handler != comparand);
		  }
		  remove
		  {
			  CurrentTimeInMillisEventHandler handler = this.CurrentTimeInMillisEvent;
			  CurrentTimeInMillisEventHandler comparand;
			  do
			  {
				  comparand = handler;
				  CurrentTimeInMillisEventHandler removed = (CurrentTimeInMillisEventHandler)Delegate.Remove(comparand, value);
				  // When the last subscriber is removed, Remove yields null, so code that reads
				  // this field must allow for an empty event.
				  handler = Interlocked.CompareExchange(ref this.CurrentTimeInMillisEvent, removed, comparand);
			  }
			  while (handler != comparand);
		  }
	  }
		/// <summary>
		/// The ProtoBuf events below each have their own field and the same lock-free accessors.
		/// Subscribing to one of them adds nothing to a similarly named event above.
		/// </summary>
		public event OrderStatusProtoBufEventHandler OrderStatusProtoBuf
		{
			add
			{
				OrderStatusProtoBufEventHandler handler = this.OrderStatusProtoBufEvent;
				OrderStatusProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OrderStatusProtoBufEventHandler combined = (OrderStatusProtoBufEventHandler) Delegate.Combine(comparand, value);
					// The cast before the swap fixes the exact delegate type that the generic
					// CompareExchange requires.
					handler = Interlocked.CompareExchange<OrderStatusProtoBufEventHandler>(ref this.OrderStatusProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				OrderStatusProtoBufEventHandler handler = this.OrderStatusProtoBufEvent;
				OrderStatusProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OrderStatusProtoBufEventHandler removed = (OrderStatusProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<OrderStatusProtoBufEventHandler>(ref this.OrderStatusProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// OpenOrderProtoBuf uses the same loop.
		/// </summary>
		public event OpenOrderProtoBufEventHandler OpenOrderProtoBuf
		{
			add
			{
				OpenOrderProtoBufEventHandler handler = this.OpenOrderProtoBufEvent;
				OpenOrderProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OpenOrderProtoBufEventHandler combined = (OpenOrderProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<OpenOrderProtoBufEventHandler>(ref this.OpenOrderProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				OpenOrderProtoBufEventHandler handler = this.OpenOrderProtoBufEvent;
				OpenOrderProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OpenOrderProtoBufEventHandler removed = (OpenOrderProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<OpenOrderProtoBufEventHandler>(ref this.OpenOrderProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// OpenOrdersEndProtoBuf uses the same loop.
		/// </summary>
		public event OpenOrdersEndProtoBufEventHandler OpenOrdersEndProtoBuf
		{
			add
			{
				OpenOrdersEndProtoBufEventHandler handler = this.OpenOrdersEndProtoBufEvent;
				OpenOrdersEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OpenOrdersEndProtoBufEventHandler combined = (OpenOrdersEndProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<OpenOrdersEndProtoBufEventHandler>(ref this.OpenOrdersEndProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				OpenOrdersEndProtoBufEventHandler handler = this.OpenOrdersEndProtoBufEvent;
				OpenOrdersEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OpenOrdersEndProtoBufEventHandler removed = (OpenOrdersEndProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<OpenOrdersEndProtoBufEventHandler>(ref this.OpenOrdersEndProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// ErrorMessageProtoBuf uses the same loop.
		/// </summary>
		public event ErrorMessageProtoBufEventHandler ErrorMessageProtoBuf
		{
			add
			{
				ErrorMessageProtoBufEventHandler handler = this.ErrorMessageProtoBufEvent;
				ErrorMessageProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ErrorMessageProtoBufEventHandler combined = (ErrorMessageProtoBufEventHandler) Delegate.Combine(comparand, value);
					// Two threads adding different handlers at the same moment both end up in the
					// list, in whichever order their swaps succeed.
					handler = Interlocked.CompareExchange<ErrorMessageProtoBufEventHandler>(ref this.ErrorMessageProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				ErrorMessageProtoBufEventHandler handler = this.ErrorMessageProtoBufEvent;
				ErrorMessageProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ErrorMessageProtoBufEventHandler removed = (ErrorMessageProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<ErrorMessageProtoBufEventHandler>(ref this.ErrorMessageProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// ExecutionDetailsProtoBuf uses the same loop.
		/// </summary>
		public event ExecutionDetailsProtoBufEventHandler ExecutionDetailsProtoBuf
		{
			add
			{
				ExecutionDetailsProtoBufEventHandler handler = this.ExecutionDetailsProtoBufEvent;
				ExecutionDetailsProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ExecutionDetailsProtoBufEventHandler combined = (ExecutionDetailsProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<ExecutionDetailsProtoBufEventHandler>(ref this.ExecutionDetailsProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				ExecutionDetailsProtoBufEventHandler handler = this.ExecutionDetailsProtoBufEvent;
				ExecutionDetailsProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ExecutionDetailsProtoBufEventHandler removed = (ExecutionDetailsProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<ExecutionDetailsProtoBufEventHandler>(ref this.ExecutionDetailsProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// ExecutionDetailsEndProtoBuf is separate from ExecutionDetailsProtoBuf, so each needs its
		/// own subscription.
		/// </summary>
		public event ExecutionDetailsEndProtoBufEventHandler ExecutionDetailsEndProtoBuf
		{
			add
			{
				ExecutionDetailsEndProtoBufEventHandler handler = this.ExecutionDetailsEndProtoBufEvent;
				ExecutionDetailsEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ExecutionDetailsEndProtoBufEventHandler combined = (ExecutionDetailsEndProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<ExecutionDetailsEndProtoBufEventHandler>(ref this.ExecutionDetailsEndProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				ExecutionDetailsEndProtoBufEventHandler handler = this.ExecutionDetailsEndProtoBufEvent;
				ExecutionDetailsEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ExecutionDetailsEndProtoBufEventHandler removed = (ExecutionDetailsEndProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<ExecutionDetailsEndProtoBufEventHandler>(ref this.ExecutionDetailsEndProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// CompletedOrderProtoBuf uses the same loop.
		/// </summary>
		public event CompletedOrderProtoBufEventHandler CompletedOrderProtoBuf
		{
			add
			{
				CompletedOrderProtoBufEventHandler handler = this.CompletedOrderProtoBufEvent;
				CompletedOrderProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					CompletedOrderProtoBufEventHandler combined = (CompletedOrderProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<CompletedOrderProtoBufEventHandler>(ref this.CompletedOrderProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				CompletedOrderProtoBufEventHandler handler = this.CompletedOrderProtoBufEvent;
				CompletedOrderProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					CompletedOrderProtoBufEventHandler removed = (CompletedOrderProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<CompletedOrderProtoBufEventHandler>(ref this.CompletedOrderProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// CompletedOrdersEndProtoBuf uses the same loop.
		/// </summary>
		public event CompletedOrdersEndProtoBufEventHandler CompletedOrdersEndProtoBuf
		{
			add
			{
				CompletedOrdersEndProtoBufEventHandler handler = this.CompletedOrdersEndProtoBufEvent;
				CompletedOrdersEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					CompletedOrdersEndProtoBufEventHandler combined = (CompletedOrdersEndProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<CompletedOrdersEndProtoBufEventHandler>(ref this.CompletedOrdersEndProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				CompletedOrdersEndProtoBufEventHandler handler = this.CompletedOrdersEndProtoBufEvent;
				CompletedOrdersEndProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					CompletedOrdersEndProtoBufEventHandler removed = (CompletedOrdersEndProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<CompletedOrdersEndProtoBufEventHandler>(ref this.CompletedOrdersEndProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// OrderBoundProtoBuf uses the same loop.
		/// </summary>
		public event OrderBoundProtoBufEventHandler OrderBoundProtoBuf
		{
			add
			{
				OrderBoundProtoBufEventHandler handler = this.OrderBoundProtoBufEvent;
				OrderBoundProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OrderBoundProtoBufEventHandler combined = (OrderBoundProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<OrderBoundProtoBufEventHandler>(ref this.OrderBoundProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				OrderBoundProtoBufEventHandler handler = this.OrderBoundProtoBufEvent;
				OrderBoundProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					OrderBoundProtoBufEventHandler removed = (OrderBoundProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<OrderBoundProtoBufEventHandler>(ref this.OrderBoundProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}

		/// <summary>
		/// Same pattern. Swaps retry until no other thread changed the list between the read and
		/// the write. Bond contract details arrive on their own event, so a screen that lists every
		/// contract detail must subscribe to both this and BondContractDataProtoBuf.
		/// </summary>
		public event ContractDataProtoBufEventHandler ContractDataProtoBuf
		{
			// On the first subscription the field is null, so Combine returns value and the swap
			// installs it directly.
			add
			{
				ContractDataProtoBufEventHandler handler = this.ContractDataProtoBufEvent;
				ContractDataProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					ContractDataProtoBufEventHandler combined = (ContractDataProtoBufEventHandler) Delegate.Combine(comparand, value);
					handler = Interlocked.CompareExchange<ContractDataProtoBufEventHandler>(ref this.ContractDataProtoBufEvent, combined, comparand);
				}
				while (handler != comparand);
			}
			remove
			{
				ContractDataProtoBufEventHandler handler = this.ContractDataProtoBufEvent;
				ContractDataProtoBufEventHandler comparand;
				do
				{
					comparand = handler;
					// If the handler passed here is a multicast delegate, Remove takes out only a
					// matching contiguous run of its invocation list. If no such run is found, the
					// list is left unchanged.
					ContractDataProtoBufEventHandler removed = (ContractDataProtoBufEventHandler) Delegate.Remove(comparand, value);
					handler = Interlocked.CompareExchange<ContractDataProtoBufEventHandler>(ref this.ContractDataProtoBufEvent, removed, comparand);
				}
				while (handler != comparand);
			}
		}
	}
}
