/*
 * Declares CommissionReport as a public class with no members.
 */
namespace IBApi
{
    public class CommissionReport
    {
    }
}
