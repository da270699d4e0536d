/*
 * Pairs an account ID with a family code string, both settable.
 */
namespace IBApi
{
    //! [familycode]
    public class FamilyCode
    {
        public string AccountID { get; set; }
        public string FamilyCodeStr { get; set; }
    }
    //! [familycode]
}
