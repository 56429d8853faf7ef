/*
 * Holds one language's ISO 639 names and codes as plain string fields.
 */
using AlnoLin.General;

namespace AlnoLin.Web.Google
{
    public struct LanguageISO639
    {
        public string ISOLanguageName;
        public string LanguageFamily;
        public string NativeName;
        public string ISOCode639_1;
        public string ISOCode639_2T;
    }

}
