/*
 * Holds an ineligibility reason as an ID and a description string.
 */
namespace IBApi
{
    //! [ineligibilityReason]
    public class IneligibilityReason
    {
        public string Id { get; set; }
        public string Description { get; set; }
    }
    //! [ineligibilityReason]
}
