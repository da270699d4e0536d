/*
 * Carries only a settable server version integer and no other members.
 */
namespace IBApi
{
    public class MessageValidator
    {
        public int ServerVersion { get; set; }
    }
}
