/*
 * Holds a contract id, a delta and a price, all settable.
 */
namespace IBApi
{
    public class UnderComp
    {
        public int ConId { get; set; }
        public double Delta { get; set; }
        public double Price { get; set; }
    }
}
