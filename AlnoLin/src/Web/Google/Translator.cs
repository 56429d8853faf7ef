namespace AlnoLin.Web.Google
{
    /// <summary>
    /// The language table of GoogleTranslate, as the program's translation form reads it.
    /// </summary>
    public static class Translator
    {
        /// <summary>
        /// The names of the languages that GoogleTranslate translates (GoogleLangISONames).
        /// </summary>
        public static string[] Languages
        {
            get { return new GoogleTranslate().GoogleLangISONames(); }
        }
    }
}
