/*
 * Holds one tag and value pair as two settable strings.
 */
namespace IBApi
{
    //! [tagvalue]
    public class TagValue
    {
        public string Tag { get; set; }
        public string Value { get; set; }
    }
    //! [tagvalue]
}
