namespace IBApi
{
    //! [histogramdataentry]
    public struct HistogramEntry
    {
        /// <summary>
        /// Backing fields for Price and Size; a default struct reads zero for both.
        /// </summary>
        private double hi;
        private decimal hj;

        public double Price { readonly get => hi; set => hi = value; }
        

        public decimal Size { readonly get => hj; set => hj = value; }
    }
    //! [histogramdataentry]
}
