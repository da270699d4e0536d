/*
 * Declares TickAttribLast as a public class with no members.
 */
namespace IBApi
{
    public class TickAttribLast
    {
    }
}
