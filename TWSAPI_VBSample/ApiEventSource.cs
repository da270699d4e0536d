/*
 * Declares the public events of one part of the partial class that implements the IBApi EWrapper
 * interface. Each event has its own delegate type, which takes a sender object and a matching
 * EventArgs class. Listeners such as forms subscribe with += only to the events they need. Each
 * event stays null until a handler is added, so code that raises one must check for null or use
 * ?.Invoke.
 */
using IBApi;
using System.Windows.Forms;

namespace TWSAPI_VBSample
{
    internal partial class ApiEventSource : EWrapper
    {
        /// <summary>
        /// ManagedAccounts sits outside the regions that wrap every other declaration, but it is
        /// declared the same way, as a delegate type followed by an event of that type.
        /// </summary>
        public delegate void ManagedAccountsEventHandler(object sender, ManagedAccountsEventArgs e);
        /// <summary>
        /// An event can hold several handlers, which run in the order they were added, and only
        /// code inside ApiEventSource can invoke it.
        /// </summary>
        public event ManagedAccountsEventHandler ManagedAccounts;
        #region{ Event definition }
        public delegate void MarketDataTypeEventHandler(object sender, MarketDataTypeEventArgs e);
        public event MarketDataTypeEventHandler MarketDataType;
        #endregion
        #region{ Event definition }
        /// <summary>
        /// OpenOrderEnd and OpenOrder use different argument classes, so a listener that needs both
        /// must subscribe to each one separately.
        /// </summary>
        public delegate void OpenOrderEndEventHandler(object sender, OpenOrderEndEventArgs e);
        public event OpenOrderEndEventHandler OpenOrderEnd;
        #endregion
        #region{ Event definition }
        public delegate void OpenOrderEventHandler(object sender, OpenOrderEventArgs e);
        public event OpenOrderEventHandler OpenOrder;
        #endregion
        #region{ Event definition }
        public delegate void OrderStatusEventHandler(object sender, OrderStatusEventArgs e);
        public event OrderStatusEventHandler OrderStatus;
        #endregion
        #region{ Event definition }
        /// <summary>
        /// Position and PositionMulti, like their End events, are separate events with separate
        /// delegate types, so one handler method cannot be attached to both unless its parameter
        /// type fits both argument classes.
        /// </summary>
        public delegate void PositionEventHandler(object sender, PositionEventArgs e);
        public event PositionEventHandler Position;
        #endregion
        #region{ Event definition }
        public delegate void PositionEndEventHandler(object sender, PositionEndEventArgs e);
        public event PositionEndEventHandler PositionEnd;
        #endregion
        #region{ Event definition }
        public delegate void PositionMultiEventHandler(object sender, PositionMultiEventArgs e);
        public event PositionMultiEventHandler PositionMulti;
        #endregion
        #region{ Event definition }
        public delegate void PositionMultiEndEventHandler(object sender, PositionMultiEndEventArgs e);
        public event PositionMultiEndEventHandler PositionMultiEnd;
        #endregion
        #region{ Event definition }
        /// <summary>
        /// The delegate and event are spelled RealtimeBar, but the argument class is spelled
        /// RealTimeBarEventArgs, so a handler signature must use that spelling.
        /// </summary>
        public delegate void RealtimeBarEventHandler(object sender, RealTimeBarEventArgs e);
        public event RealtimeBarEventHandler RealtimeBar;
        #endregion
        #region{ Event definition }
        public delegate void ReceiveFAEventHandler(object sender, ReceiveFAEventArgs e);
        public event ReceiveFAEventHandler ReceiveFA;
        #endregion
        #region{ Event definition }
        public delegate void ScannerDataEndEventHandler(object sender, ScannerDataEndEventArgs e);
        public event ScannerDataEndEventHandler ScannerDataEnd;
        #endregion
        #region{ Event definition }
        public delegate void ScannerDataEventHandler(object sender, ScannerDataEventArgs e);
        public event ScannerDataEventHandler ScannerData;
        #endregion
        #region{ Event definition }
        public delegate void ScannerParametersEventHandler(object sender, ScannerParametersEventArgs e);
        public event ScannerParametersEventHandler ScannerParameters;
        #endregion
        #region{ Event definition }
        /// <summary>
        /// Handlers for this event must accept SecurityDefinitionOptionParameterEventArgs, not the
        /// End variant declared below.
        /// </summary>
        public delegate void SecurityDefinitionOptionParameterEventHandler(object sender, SecurityDefinitionOptionParameterEventArgs e);
        public event SecurityDefinitionOptionParameterEventHandler SecurityDefinitionOptionParameter;
        #endregion
        #region{ Event definition }
        public delegate void SecurityDefinitionOptionParameterEndEventHandler(object sender, SecurityDefinitionOptionParameterEndEventArgs e);
        public event SecurityDefinitionOptionParameterEndEventHandler SecurityDefinitionOptionParameterEnd;
        #endregion
        #region{ Event definition }
        public delegate void TickSnapshotEndEventHandler(object sender, TickSnapshotEndEventArgs e);
        public event TickSnapshotEndEventHandler TickSnapshotEnd;
        #endregion
        #region{ Event definition }
        public delegate void UpdateAccountTimeEventHandler(object sender, UpdateAccountTimeEventArgs e);
        public event UpdateAccountTimeEventHandler UpdateAccountTime;
        #endregion
        #region{ Event definition }
        public delegate void UpdateAccountValueEventHandler(object sender, UpdateAccountValueEventArgs e);
        public event UpdateAccountValueEventHandler UpdateAccountValue;
        #endregion
        #region{ Event definition }
        /// <summary>
        /// The event name is abbreviated to UpdateMktDepthL2, while its argument class is spelled
        /// out as UpdateMarketDepthL2EventArgs.
        /// </summary>
        public delegate void UpdateMktDepthL2EventHandler(object sender, UpdateMarketDepthL2EventArgs e);
        public event UpdateMktDepthL2EventHandler UpdateMktDepthL2;
        #endregion
        #region{ Event definition }
        public delegate void UpdateNewsBulletinEventHandler(object sender, UpdateNewsBulletinEventArgs e);
        public event UpdateNewsBulletinEventHandler UpdateNewsBulletin;

        #endregion
        #region{ Event definition }
        /// <summary>
        /// The delegate types are nested inside ApiEventSource, so outside code names them as, for
        /// example, ApiEventSource.UpdatePortfolioEventHandler.
        /// </summary>
        public delegate void UpdatePortfolioEventHandler(object sender, UpdatePortfolioEventArgs e);
        public event UpdatePortfolioEventHandler UpdatePortfolio;
        #endregion
    }
}
