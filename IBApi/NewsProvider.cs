/*
 * Pairs a news provider code with its name, both settable strings.
 */
namespace IBApi
{
    //! [newsprovider]
    public class NewsProvider
    {
        public string ProviderCode { get; set; }
        public string ProviderName { get; set; }
    }
    //! [newsprovider]
}
