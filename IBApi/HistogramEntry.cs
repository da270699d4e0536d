/*
 * Mutable struct pairing a double price with a decimal size; its getters are marked readonly.
 */
namespace IBApi
{
    //! [histogramdataentry]
    public struct HistogramEntry
    {
        private double price;
        private decimal size;

        public double Price { readonly get => price; set => price = value; }
        

        public decimal Size { readonly get => size; set => size = value; }
    }
    //! [histogramdataentry]
}
