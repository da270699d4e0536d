/*
 * Lists order condition kinds; only Margin, valued 1, is defined.
 */
namespace IBApi
{
    public enum OrderConditionType
    {
        Margin = 1
    }
}
