/*
 * Declares TickAttribBidAsk as a public class with no members.
 */
namespace IBApi
{
    public class TickAttribBidAsk
    {
    }
}
