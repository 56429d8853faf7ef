/*
 * Holds fixed tables of language names, families, native names and two- and three-letter ISO 639
 * codes, plus a smaller table of names and codes used for translation requests, and translates
 * text by fetching a Google Translate page and cutting the result out of its HTML. The constructor
 * fills seven ArrayLists whose entries are linked only by position: the five general lists share
 * one index, the two Google lists share another. Lookups find a name's index with an exact string
 * search, then read the sibling lists at that index. Translate needs both code properties set
 * first; lookup misses and request failures show a Windows Forms message box and yield an empty
 * result.
 */
using System;
using System.Net;
using System.Text;
using System.Web;

namespace AlnoLin.Web.Google
{
    /// <summary>
    /// Every instance builds its own full copy of all seven tables in the constructor, and keeps
    /// its own translation codes and encoding, so two instances never see each other's settings.
    /// </summary>
    public class GoogleTranslate
    {
        /// <summary>
        /// Guards Dispose(Boolean) so the clearing of the lists runs only once; it is set to true
        /// only when that method is called with true, which is what the public Dispose() passes.
        /// </summary>
        private Boolean rbDisposed = false;

        /// <summary>
        /// Key list for LanguageIndexOf. The constructor adds 185 names, so valid indexes run from
        /// 0 to 184, and index i here describes the same language as index i in each of the next
        /// four lists.
        /// </summary>
        System.Collections.ArrayList mLanguage_ISO_Name = new System.Collections.ArrayList();
        /// <summary>
        /// Family of the language at the same index as mLanguage_ISO_Name; values repeat freely
        /// because this list is only read by position, never searched.
        /// </summary>
        System.Collections.ArrayList mLanguage_Family = new System.Collections.ArrayList();
        /// <summary>
        /// Name of each language in its own script, aligned by index with mLanguage_ISO_Name and
        /// returned as NativeName by LanguageProperties.
        /// </summary>
        System.Collections.ArrayList mLanguage_Native_Name = new System.Collections.ArrayList();
        /// <summary>
        /// Two-letter code for each language, aligned by index with mLanguage_ISO_Name;
        /// LanguageProperties reads ISOCode639_1 from here, not from the Google code list.
        /// </summary>
        System.Collections.ArrayList mLanguage_ISO_639_1_Code = new System.Collections.ArrayList();
        /// <summary>
        /// Three-letter code for each language, aligned by index with mLanguage_ISO_Name and
        /// returned as ISOCode639_2T.
        /// </summary>
        System.Collections.ArrayList mLanguage_ISO_639_2T_Code = new System.Collections.ArrayList(); 

        /// <summary>
        /// Key list for GoogleLanguageIndexOf, holding 63 names with valid indexes 0 to 62. Its
        /// index space is separate from the general lists: English is at index 14 here but at index
        /// 40 in mLanguage_ISO_Name.
        /// </summary>
        System.Collections.ArrayList mGoogle_Lang_ISO_Name = new System.Collections.ArrayList();
        /// <summary>
        /// Codes matching mGoogle_Lang_ISO_Name by index; these are the values meant for
        /// TranslateCodeFrom and TranslateCodeTo, and a few differ from the general two-letter
        /// list.
        /// </summary>
        System.Collections.ArrayList mGoogle_Lang_ISO_639_1_Code = new System.Collections.ArrayList();

        /// <summary>
        /// Source and target codes start empty, so Translate refuses to send a request until both
        /// are set through the two-code constructor, the properties, or the three-argument
        /// Translate overload.
        /// </summary>
        string mTranslateCodeFrom = "";
        string mTranslateCodeTo = "";
        /// <summary>
        /// Encoding handed to WebClient when the translation page is downloaded; it decides how the
        /// response bytes become a string, and UTF-8 is the default unless the Encoding property is
        /// changed.
        /// </summary>
        Encoding mEncoding = System.Text.Encoding.UTF8;
        
        /// <summary>
        /// Fills all seven lists in a fixed order, and that order is the only link between them.
        /// Adding or removing a language means inserting or deleting at the same position in all
        /// five general lists, or in both Google lists; otherwise every later index shifts and
        /// lookups return the family, native name or codes of a neighbouring language.
        /// </summary>
        public GoogleTranslate()
        {
           
            // Names here must be passed to LanguageIndexOf and LanguageProperties exactly as
            // written, including commas, alternative names and any non-breaking spaces, because
            // matching is a whole-string, case-sensitive comparison.
            mLanguage_ISO_Name.Add("Abkhazian");
            mLanguage_ISO_Name.Add("Afar");
            mLanguage_ISO_Name.Add("Afrikaans");
            mLanguage_ISO_Name.Add("Akan");
            mLanguage_ISO_Name.Add("Albanian");
            mLanguage_ISO_Name.Add("Amharic");
            mLanguage_ISO_Name.Add("Arabic");
            mLanguage_ISO_Name.Add("Aragonese");
            mLanguage_ISO_Name.Add("Armenian");
            mLanguage_ISO_Name.Add("Assamese");            
            mLanguage_ISO_Name.Add("Avaric");
            mLanguage_ISO_Name.Add("Avestan");
            mLanguage_ISO_Name.Add("Aymara");
            mLanguage_ISO_Name.Add("Azerbaijani");
            mLanguage_ISO_Name.Add("Bambara");
            mLanguage_ISO_Name.Add("Bashkir");
            mLanguage_ISO_Name.Add("Basque");
            mLanguage_ISO_Name.Add("Belarusian");
            mLanguage_ISO_Name.Add("Bengali");
            mLanguage_ISO_Name.Add("Bihari languages");
            mLanguage_ISO_Name.Add("Bislama");
            mLanguage_ISO_Name.Add("Bosnian");
            mLanguage_ISO_Name.Add("Breton");
            mLanguage_ISO_Name.Add("Bulgarian");
            mLanguage_ISO_Name.Add("Burmese");
            // The combined name is the key in this list, so LanguageIndexOf("Catalan") returns -1
            // here, while the Google list stores plain "Catalan" and
            // GoogleLanguageIndexOf("Catalan") returns 8.
            mLanguage_ISO_Name.Add("Catalan, Valencian");
            mLanguage_ISO_Name.Add("Chamorro");
            mLanguage_ISO_Name.Add("Chechen");
            mLanguage_ISO_Name.Add("Chichewa, Chewa, Nyanja");
            mLanguage_ISO_Name.Add("Chinese");
            mLanguage_ISO_Name.Add("Chuvash");
            mLanguage_ISO_Name.Add("Cornish");
            mLanguage_ISO_Name.Add("Corsican");
            mLanguage_ISO_Name.Add("Cree");
            mLanguage_ISO_Name.Add("Croatian");
            mLanguage_ISO_Name.Add("Czech");
            mLanguage_ISO_Name.Add("Danish");
            mLanguage_ISO_Name.Add("Divehi, Dhivehi, Maldivian");
            mLanguage_ISO_Name.Add("Dutch, Flemish");
            mLanguage_ISO_Name.Add("Dzongkha");
            // Worked index: "English" sits at index 40, and index 40 of the other lists gives
            // family "Indo-European", native name "English", code "en" and code "eng".
            mLanguage_ISO_Name.Add("English");
            mLanguage_ISO_Name.Add("Esperanto");
            mLanguage_ISO_Name.Add("Estonian");
            mLanguage_ISO_Name.Add("Ewe");
            mLanguage_ISO_Name.Add("Faroese");
            mLanguage_ISO_Name.Add("Fijian");
            mLanguage_ISO_Name.Add("Filipino");
            mLanguage_ISO_Name.Add("Finnish");
            mLanguage_ISO_Name.Add("French");
            mLanguage_ISO_Name.Add("Fulah");
            mLanguage_ISO_Name.Add("Galician");
            mLanguage_ISO_Name.Add("Georgian");
            mLanguage_ISO_Name.Add("German");
            mLanguage_ISO_Name.Add("Greek");
            mLanguage_ISO_Name.Add("Guaraní");
            mLanguage_ISO_Name.Add("Gujarati");
            mLanguage_ISO_Name.Add("Haitian, Haitian Creole");
            mLanguage_ISO_Name.Add("Hausa");
            // The gap before "(modern)" is U+00A0, not an ordinary space, so a lookup typed as
            // "Hebrew (modern)" with a normal space returns -1. This entry is index 58, which maps
            // to "Afro-Asiatic", "he" and "heb" in the sibling lists.
            mLanguage_ISO_Name.Add("Hebrew\u00A0(modern)");
            mLanguage_ISO_Name.Add("Herero");
            mLanguage_ISO_Name.Add("Hindi");            
            mLanguage_ISO_Name.Add("Hiri Motu");
            mLanguage_ISO_Name.Add("Hungarian");
            mLanguage_ISO_Name.Add("Interlingua");
            mLanguage_ISO_Name.Add("Indonesian");
            mLanguage_ISO_Name.Add("Interlingue");
            mLanguage_ISO_Name.Add("Irish");
            mLanguage_ISO_Name.Add("Igbo");
            mLanguage_ISO_Name.Add("Inupiaq");
            mLanguage_ISO_Name.Add("Ido");
            mLanguage_ISO_Name.Add("Icelandic");
            mLanguage_ISO_Name.Add("Italian");
            mLanguage_ISO_Name.Add("Inuktitut");
            mLanguage_ISO_Name.Add("Japanese");
            mLanguage_ISO_Name.Add("Javanese");
            mLanguage_ISO_Name.Add("Kalaallisut, Greenlandic");
            mLanguage_ISO_Name.Add("Kannada");
            mLanguage_ISO_Name.Add("Kanuri");
            mLanguage_ISO_Name.Add("Kashmiri");
            mLanguage_ISO_Name.Add("Kazakh");
            mLanguage_ISO_Name.Add("Central Khmer");
            mLanguage_ISO_Name.Add("Kikuyu, Gikuyu");
            mLanguage_ISO_Name.Add("Kinyarwanda");
            mLanguage_ISO_Name.Add("Kirghiz, Kyrgyz");
            mLanguage_ISO_Name.Add("Komi");
            mLanguage_ISO_Name.Add("Kongo");
            mLanguage_ISO_Name.Add("Korean");
            mLanguage_ISO_Name.Add("Kurdish");
            mLanguage_ISO_Name.Add("Kuanyama, Kwanyama");
            mLanguage_ISO_Name.Add("Latin");
            mLanguage_ISO_Name.Add("Luxembourgish, Letzeburgesch");
            mLanguage_ISO_Name.Add("Ganda");
            mLanguage_ISO_Name.Add("Limburgan, Limburger, Limburgish");
            mLanguage_ISO_Name.Add("Lingala");
            mLanguage_ISO_Name.Add("Lao");
            mLanguage_ISO_Name.Add("Lithuanian");
            mLanguage_ISO_Name.Add("Luba-Katanga");
            mLanguage_ISO_Name.Add("Latvian");
            mLanguage_ISO_Name.Add("Manx");
            mLanguage_ISO_Name.Add("Macedonian");
            mLanguage_ISO_Name.Add("Malagasy");
            mLanguage_ISO_Name.Add("Malay");
            mLanguage_ISO_Name.Add("Malayalam");
            mLanguage_ISO_Name.Add("Maltese");
            mLanguage_ISO_Name.Add("Maori");
            mLanguage_ISO_Name.Add("Marathi");
            mLanguage_ISO_Name.Add("Marshallese");
            mLanguage_ISO_Name.Add("Mongolian");
            mLanguage_ISO_Name.Add("Nauru");
            mLanguage_ISO_Name.Add("Navajo, Navaho");
            mLanguage_ISO_Name.Add("North Ndebele");
            mLanguage_ISO_Name.Add("Nepali");
            mLanguage_ISO_Name.Add("Ndonga");
            mLanguage_ISO_Name.Add("Norwegian Bokmål");
            mLanguage_ISO_Name.Add("Norwegian Nynorsk");
            // "Norwegian" is index 115 here and maps to code "no"; in the Google list the same
            // name is index 42 and also maps to "no".
            mLanguage_ISO_Name.Add("Norwegian");
            mLanguage_ISO_Name.Add("Sichuan Yi, Nuosu");
            mLanguage_ISO_Name.Add("South Ndebele");
            mLanguage_ISO_Name.Add("Occitan");
            mLanguage_ISO_Name.Add("Ojibwa");
            mLanguage_ISO_Name.Add("Church\u00A0Slavic, Church\u00A0Slavonic,\u00A0Old\u00A0Church\u00A0Slavonic, Old\u00A0Slavonic,\u00A0Old\u00A0Bulgarian");
            mLanguage_ISO_Name.Add("Oromo");
            mLanguage_ISO_Name.Add("Oriya");
            mLanguage_ISO_Name.Add("Ossetian, Ossetic");
            mLanguage_ISO_Name.Add("Panjabi, Punjabi");
            mLanguage_ISO_Name.Add("Pali");
            mLanguage_ISO_Name.Add("Persian");
            mLanguage_ISO_Name.Add("Polish");
            mLanguage_ISO_Name.Add("Pashto, Pushto");
            mLanguage_ISO_Name.Add("Portuguese");
            mLanguage_ISO_Name.Add("Quechua");
            mLanguage_ISO_Name.Add("Romansh");
            mLanguage_ISO_Name.Add("Rundi");
            mLanguage_ISO_Name.Add("Romanian, Moldavian, Moldovan");
            mLanguage_ISO_Name.Add("Russian");
            mLanguage_ISO_Name.Add("Sanskrit");
            mLanguage_ISO_Name.Add("Sardinian");
            mLanguage_ISO_Name.Add("Sindhi");
            mLanguage_ISO_Name.Add("Northern Sami");
            mLanguage_ISO_Name.Add("Samoan");
            mLanguage_ISO_Name.Add("Sango");
            mLanguage_ISO_Name.Add("Serbian");
            mLanguage_ISO_Name.Add("Gaelic, Scottish Gaelic");
            mLanguage_ISO_Name.Add("Shona");
            mLanguage_ISO_Name.Add("Sinhala, Sinhalese");
            mLanguage_ISO_Name.Add("Slovak");
            mLanguage_ISO_Name.Add("Slovenian");
            mLanguage_ISO_Name.Add("Somali");
            mLanguage_ISO_Name.Add("Southern Sotho");
            // As with Catalan, the general list keys this language by its combined name, while the
            // Google list uses plain "Spanish".
            mLanguage_ISO_Name.Add("Spanish, Castilian");
            mLanguage_ISO_Name.Add("Sundanese");
            mLanguage_ISO_Name.Add("Swahili");
            mLanguage_ISO_Name.Add("Swati");
            mLanguage_ISO_Name.Add("Swedish");
            mLanguage_ISO_Name.Add("Tamil");
            mLanguage_ISO_Name.Add("Telugu");
            mLanguage_ISO_Name.Add("Tajik");
            mLanguage_ISO_Name.Add("Thai");
            mLanguage_ISO_Name.Add("Tigrinya");
            mLanguage_ISO_Name.Add("Tibetan");
            mLanguage_ISO_Name.Add("Turkmen");
            mLanguage_ISO_Name.Add("Tagalog");
            mLanguage_ISO_Name.Add("Tswana");
            mLanguage_ISO_Name.Add("Tongan\u00A0(Tonga Islands)");
            mLanguage_ISO_Name.Add("Turkish");
            mLanguage_ISO_Name.Add("Tsonga");
            mLanguage_ISO_Name.Add("Tatar");
            mLanguage_ISO_Name.Add("Twi");
            mLanguage_ISO_Name.Add("Tahitian");
            mLanguage_ISO_Name.Add("Uighur, Uyghur");
            mLanguage_ISO_Name.Add("Ukrainian");
            mLanguage_ISO_Name.Add("Urdu");
            mLanguage_ISO_Name.Add("Uzbek");
            mLanguage_ISO_Name.Add("Venda");
            mLanguage_ISO_Name.Add("Vietnamese");
            mLanguage_ISO_Name.Add("Volapük");
            mLanguage_ISO_Name.Add("Walloon");
            mLanguage_ISO_Name.Add("Welsh");
            mLanguage_ISO_Name.Add("Wolof");
            mLanguage_ISO_Name.Add("Western Frisian");
            mLanguage_ISO_Name.Add("Xhosa");
            mLanguage_ISO_Name.Add("Yiddish");
            mLanguage_ISO_Name.Add("Yoruba");
            mLanguage_ISO_Name.Add("Zhuang, Chuang");
            mLanguage_ISO_Name.Add("Zulu");           

            // Family values are read by index only, so repeats are expected; LanguageFamilies
            // returns the list with its repeats in language order rather than a set of distinct
            // families.
            mLanguage_Family.Add("Northwest Caucasian");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Northeast Caucasian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Aymaran");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Language isolate");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Creole");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Sino-Tibetan");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Northeast Caucasian");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Sino-Tibetan");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Algonquian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Sino-Tibetan");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Constructed");
            mLanguage_Family.Add("Uralic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Uralic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("South Caucasian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Tupian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Creole");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Uralic");
            mLanguage_Family.Add("Constructed");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Constructed");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Eskimo–Aleut");
            mLanguage_Family.Add("Constructed");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Eskimo–Aleut");
            mLanguage_Family.Add("Japonic");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Eskimo–Aleut");
            mLanguage_Family.Add("Dravidian");
            mLanguage_Family.Add("Nilo-Saharan");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Austroasiatic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Uralic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Koreanic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Tai–Kadai");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Dravidian");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Mongolic");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Dené–Yeniseian");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Sino-Tibetan");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Algonquian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Quechuan");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Uralic");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Creole");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Dravidian");
            mLanguage_Family.Add("Dravidian");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Tai–Kadai");
            mLanguage_Family.Add("Afro-Asiatic");
            mLanguage_Family.Add("Sino-Tibetan");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Austronesian");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Turkic");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Austroasiatic");
            mLanguage_Family.Add("Constructed");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Indo-European");
            mLanguage_Family.Add("Niger–Congo");
            mLanguage_Family.Add("Tai–Kadai");
            mLanguage_Family.Add("Niger–Congo");

            // Native names mix many scripts and include invisible characters such as U+00A0 and
            // U+200E. Those characters are part of the stored strings and come back unchanged in
            // NativeName and Language_NativeNames.
            mLanguage_Native_Name.Add("аҧсуа бызшәа, аҧсшәа");
            mLanguage_Native_Name.Add("Afaraf");
            mLanguage_Native_Name.Add("Afrikaans");
            mLanguage_Native_Name.Add("Akan");
            mLanguage_Native_Name.Add("Shqip");
            mLanguage_Native_Name.Add("አማርኛ");
            mLanguage_Native_Name.Add("العربية");
            mLanguage_Native_Name.Add("aragonés");
            mLanguage_Native_Name.Add("Հայերեն");
            mLanguage_Native_Name.Add("অসমীয়া");            
            mLanguage_Native_Name.Add("авар мацӀ, магӀарул мацӀ");      
            mLanguage_Native_Name.Add("avesta");
            mLanguage_Native_Name.Add("aymar aru");
            mLanguage_Native_Name.Add("azərbaycan dili");
            mLanguage_Native_Name.Add("bamanankan");
            mLanguage_Native_Name.Add("башҡорт теле");
            mLanguage_Native_Name.Add("euskara, euskera");
            mLanguage_Native_Name.Add("беларуская мова");
            mLanguage_Native_Name.Add("বাংলা");
            mLanguage_Native_Name.Add("भोजपुरी");
            mLanguage_Native_Name.Add("Bislama");
            mLanguage_Native_Name.Add("bosanski jezik");
            mLanguage_Native_Name.Add("brezhoneg");
            mLanguage_Native_Name.Add("български език");
            mLanguage_Native_Name.Add("ဗမာစာ");
            mLanguage_Native_Name.Add("català, valencià");
            mLanguage_Native_Name.Add("Chamoru");
            mLanguage_Native_Name.Add("нохчийн мотт");
            mLanguage_Native_Name.Add("chiCheŵa, chinyanja");
            mLanguage_Native_Name.Add("中文\u00A0(Zhōngwén),\u00A0汉语,\u00A0漢語");
            mLanguage_Native_Name.Add("чӑваш чӗлхи");
            mLanguage_Native_Name.Add("Kernewek");
            mLanguage_Native_Name.Add("corsu, lingua corsa");
            mLanguage_Native_Name.Add("ᓀᐦᐃᔭᐍᐏᐣ");
            mLanguage_Native_Name.Add("hrvatski jezik");
            mLanguage_Native_Name.Add("čeština, český jazyk");
            mLanguage_Native_Name.Add("dansk");
            mLanguage_Native_Name.Add("ދިވެހި");
            mLanguage_Native_Name.Add("Nederlands, Vlaams");
            mLanguage_Native_Name.Add("རྫོང་ཁ");
            mLanguage_Native_Name.Add("English");
            mLanguage_Native_Name.Add("Esperanto");
            mLanguage_Native_Name.Add("eesti, eesti keel");
            mLanguage_Native_Name.Add("Eʋegbe");
            mLanguage_Native_Name.Add("føroyskt");
            mLanguage_Native_Name.Add("vosa Vakaviti");
            mLanguage_Native_Name.Add("Pilipino");
            mLanguage_Native_Name.Add("suomi, suomen kieli");
            mLanguage_Native_Name.Add("français, langue française");
            mLanguage_Native_Name.Add("Fulfulde, Pulaar, Pular");
            mLanguage_Native_Name.Add("Galego");
            mLanguage_Native_Name.Add("ქართული");
            mLanguage_Native_Name.Add("Deutsch");
            mLanguage_Native_Name.Add("ελληνικά");
            mLanguage_Native_Name.Add("Avañe'ẽ");
            mLanguage_Native_Name.Add("ગુજરાતી");
            mLanguage_Native_Name.Add("Kreyòl ayisyen");
            mLanguage_Native_Name.Add("(Hausa) هَوُسَ");
            mLanguage_Native_Name.Add("עברית");
            mLanguage_Native_Name.Add("Otjiherero");
            mLanguage_Native_Name.Add("हिन्दी, हिंदी");            
            mLanguage_Native_Name.Add("Hiri Motu");
            mLanguage_Native_Name.Add("magyar");
            mLanguage_Native_Name.Add("Interlingua");
            mLanguage_Native_Name.Add("Bahasa Indonesia");
            mLanguage_Native_Name.Add("Originally called\u00A0Occidental; then Interlingue after WWII");
            mLanguage_Native_Name.Add("Gaeilge");
            mLanguage_Native_Name.Add("Asụsụ Igbo");
            mLanguage_Native_Name.Add("Iñupiaq, Iñupiatun");
            mLanguage_Native_Name.Add("Ido");
            mLanguage_Native_Name.Add("Íslenska");
            mLanguage_Native_Name.Add("Italiano");
            mLanguage_Native_Name.Add("ᐃᓄᒃᑎᑐᑦ");
            mLanguage_Native_Name.Add("日本語\u00A0(にほんご)");
            mLanguage_Native_Name.Add("");
            mLanguage_Native_Name.Add("kalaallisut, kalaallit oqaasii");
            mLanguage_Native_Name.Add("ಕನ್ನಡ");
            mLanguage_Native_Name.Add("Kanuri");
            mLanguage_Native_Name.Add("कश्मीरी,\u00A0كشميري\u200E");
            mLanguage_Native_Name.Add("қазақ тілі");
            mLanguage_Native_Name.Add("ខ្មែរ, ខេមរភាសា, ភាសាខ្មែរ");
            mLanguage_Native_Name.Add("Gĩkũyũ");
            mLanguage_Native_Name.Add("Ikinyarwanda");
            mLanguage_Native_Name.Add("Кыргызча, Кыргыз тили");
            mLanguage_Native_Name.Add("коми кыв");
            mLanguage_Native_Name.Add("Kikongo");
            mLanguage_Native_Name.Add("한국어");
            mLanguage_Native_Name.Add("Kurdî,\u00A0کوردی\u200E");
            mLanguage_Native_Name.Add("Kuanyama");
            mLanguage_Native_Name.Add("latine, lingua latina");            
            mLanguage_Native_Name.Add("Lëtzebuergesch");
            mLanguage_Native_Name.Add("Luganda");
            mLanguage_Native_Name.Add("Limburgs");
            mLanguage_Native_Name.Add("Lingála");
            mLanguage_Native_Name.Add("ພາສາລາວ");
            mLanguage_Native_Name.Add("lietuvių kalba");
            mLanguage_Native_Name.Add("Kiluba");
            mLanguage_Native_Name.Add("latviešu valoda");
            mLanguage_Native_Name.Add("Gaelg, Gailck");
            mLanguage_Native_Name.Add("македонски јазик");
            mLanguage_Native_Name.Add("fiteny malagasy");
            mLanguage_Native_Name.Add("Bahasa Melayu,\u00A0بهاس ملايو\u200E");
            mLanguage_Native_Name.Add("മലയാളം");
            mLanguage_Native_Name.Add("Malti");
            mLanguage_Native_Name.Add("te reo Māori");
            mLanguage_Native_Name.Add("मराठी");
            mLanguage_Native_Name.Add("Kajin M̧ajeļ");
            mLanguage_Native_Name.Add("Монгол хэл");
            mLanguage_Native_Name.Add("Dorerin Naoero");
            mLanguage_Native_Name.Add("Diné bizaad");
            mLanguage_Native_Name.Add("isiNdebele");
            mLanguage_Native_Name.Add("नेपाली");
            mLanguage_Native_Name.Add("Owambo");
            mLanguage_Native_Name.Add("Norsk Bokmål");
            mLanguage_Native_Name.Add("Norsk Nynorsk");
            mLanguage_Native_Name.Add("Norsk");
            mLanguage_Native_Name.Add("ꆈꌠ꒿ Nuosuhxop");
            mLanguage_Native_Name.Add("isiNdebele");
            mLanguage_Native_Name.Add("occitan, lenga d'òc");
            mLanguage_Native_Name.Add("ᐊᓂᔑᓈᐯᒧᐎᓐ");
            mLanguage_Native_Name.Add("ѩзыкъ словѣньскъ");
            mLanguage_Native_Name.Add("Afaan Oromoo");
            mLanguage_Native_Name.Add("ଓଡ଼ିଆ");
            mLanguage_Native_Name.Add("ирон æвзаг");
            mLanguage_Native_Name.Add("ਪੰਜਾਬੀ");
            mLanguage_Native_Name.Add("पाऴि");
            mLanguage_Native_Name.Add("فارسی");
            mLanguage_Native_Name.Add("język polski, polszczyzna");
            mLanguage_Native_Name.Add("پښتو");
            mLanguage_Native_Name.Add("Português");
            mLanguage_Native_Name.Add("Runa Simi, Kichwa");
            mLanguage_Native_Name.Add("Rumantsch Grischun");
            mLanguage_Native_Name.Add("Ikirundi");
            mLanguage_Native_Name.Add("Română");
            mLanguage_Native_Name.Add("русский");
            mLanguage_Native_Name.Add("संस्कृतम्");
            mLanguage_Native_Name.Add("sardu");
            mLanguage_Native_Name.Add("सिन्धी,\u00A0سنڌي، سندھی\u200E");
            mLanguage_Native_Name.Add("Davvisámegiella");
            mLanguage_Native_Name.Add("gagana fa'a Samoa");
            mLanguage_Native_Name.Add("yângâ tî sängö");
            mLanguage_Native_Name.Add("српски језик");
            mLanguage_Native_Name.Add("Gàidhlig");
            mLanguage_Native_Name.Add("chiShona");
            mLanguage_Native_Name.Add("සිංහල");
            mLanguage_Native_Name.Add("Slovenčina, Slovenský Jazyk");
            mLanguage_Native_Name.Add("Slovenski Jezik, Slovenščina");
            mLanguage_Native_Name.Add("Soomaaliga, af Soomaali");
            mLanguage_Native_Name.Add("Sesotho");
            mLanguage_Native_Name.Add("Español");
            mLanguage_Native_Name.Add("Basa Sunda");
            mLanguage_Native_Name.Add("Kiswahili");
            mLanguage_Native_Name.Add("SiSwati");
            mLanguage_Native_Name.Add("Svenska");
            mLanguage_Native_Name.Add("தமிழ்");
            mLanguage_Native_Name.Add("తెలుగు");
            mLanguage_Native_Name.Add("тоҷикӣ,\u00A0toçikī,\u00A0تاجیکی\u200E");
            mLanguage_Native_Name.Add("ไทย");
            mLanguage_Native_Name.Add("ትግርኛ");
            mLanguage_Native_Name.Add("བོད་ཡིག");
            mLanguage_Native_Name.Add("Türkmen, Түркмен");
            mLanguage_Native_Name.Add("Wikang Tagalog");
            mLanguage_Native_Name.Add("Setswana");
            mLanguage_Native_Name.Add("Faka Tonga");
            mLanguage_Native_Name.Add("Türkçe");
            mLanguage_Native_Name.Add("Xitsonga");
            mLanguage_Native_Name.Add("татар теле,\u00A0tatar tele");
            mLanguage_Native_Name.Add("Twi");
            mLanguage_Native_Name.Add("Reo Tahiti");
            mLanguage_Native_Name.Add("\u200E,\u00A0Uyghurche");
            mLanguage_Native_Name.Add("Українська");
            mLanguage_Native_Name.Add("اردو");
            mLanguage_Native_Name.Add("Oʻzbek,\u00A0Ўзбек,\u00A0أۇزبېك\u200E");
            mLanguage_Native_Name.Add("Tshivenḓa");
            mLanguage_Native_Name.Add("Tiếng Việt");
            mLanguage_Native_Name.Add("Volapük");
            mLanguage_Native_Name.Add("Walon");
            mLanguage_Native_Name.Add("Cymraeg");
            mLanguage_Native_Name.Add("Wollof");
            mLanguage_Native_Name.Add("Frysk");
            mLanguage_Native_Name.Add("isiXhosa");
            mLanguage_Native_Name.Add("ייִדיש");
            mLanguage_Native_Name.Add("Yorùbá");
            mLanguage_Native_Name.Add("Saɯ cueŋƅ, Saw cuengh");
            mLanguage_Native_Name.Add("isiZulu");            

            // Codes here follow the order of mLanguage_ISO_Name, not alphabetical code order; for
            // example "sq" follows "ak" because Albanian follows Akan by name.
            mLanguage_ISO_639_1_Code.Add("ab");
            mLanguage_ISO_639_1_Code.Add("aa");
            mLanguage_ISO_639_1_Code.Add("af");
            mLanguage_ISO_639_1_Code.Add("ak");
            mLanguage_ISO_639_1_Code.Add("sq");
            mLanguage_ISO_639_1_Code.Add("am");
            mLanguage_ISO_639_1_Code.Add("ar");
            mLanguage_ISO_639_1_Code.Add("an");
            mLanguage_ISO_639_1_Code.Add("hy");
            mLanguage_ISO_639_1_Code.Add("as");            
            mLanguage_ISO_639_1_Code.Add("av");
            mLanguage_ISO_639_1_Code.Add("ae");
            mLanguage_ISO_639_1_Code.Add("ay");
            mLanguage_ISO_639_1_Code.Add("az");
            mLanguage_ISO_639_1_Code.Add("bm");
            mLanguage_ISO_639_1_Code.Add("ba");
            mLanguage_ISO_639_1_Code.Add("eu");
            mLanguage_ISO_639_1_Code.Add("be");
            mLanguage_ISO_639_1_Code.Add("bn");
            mLanguage_ISO_639_1_Code.Add("bh");
            mLanguage_ISO_639_1_Code.Add("bi");
            mLanguage_ISO_639_1_Code.Add("bs");
            mLanguage_ISO_639_1_Code.Add("br");
            mLanguage_ISO_639_1_Code.Add("bg");
            mLanguage_ISO_639_1_Code.Add("my");
            mLanguage_ISO_639_1_Code.Add("ca");
            mLanguage_ISO_639_1_Code.Add("ch");
            mLanguage_ISO_639_1_Code.Add("ce");
            mLanguage_ISO_639_1_Code.Add("ny");
            mLanguage_ISO_639_1_Code.Add("zh");
            mLanguage_ISO_639_1_Code.Add("cv");
            mLanguage_ISO_639_1_Code.Add("kw");
            mLanguage_ISO_639_1_Code.Add("co");
            mLanguage_ISO_639_1_Code.Add("cr");
            mLanguage_ISO_639_1_Code.Add("hr");
            mLanguage_ISO_639_1_Code.Add("cs");
            mLanguage_ISO_639_1_Code.Add("da");
            mLanguage_ISO_639_1_Code.Add("dv");
            mLanguage_ISO_639_1_Code.Add("nl");
            mLanguage_ISO_639_1_Code.Add("dz");
            mLanguage_ISO_639_1_Code.Add("en");
            mLanguage_ISO_639_1_Code.Add("eo");
            mLanguage_ISO_639_1_Code.Add("et");
            mLanguage_ISO_639_1_Code.Add("ee");
            mLanguage_ISO_639_1_Code.Add("fo");
            mLanguage_ISO_639_1_Code.Add("fj");
            mLanguage_ISO_639_1_Code.Add("fl");
            mLanguage_ISO_639_1_Code.Add("fi");
            mLanguage_ISO_639_1_Code.Add("fr");
            mLanguage_ISO_639_1_Code.Add("ff");
            mLanguage_ISO_639_1_Code.Add("gl");
            mLanguage_ISO_639_1_Code.Add("ka");
            mLanguage_ISO_639_1_Code.Add("de");
            mLanguage_ISO_639_1_Code.Add("el");
            mLanguage_ISO_639_1_Code.Add("gn");
            mLanguage_ISO_639_1_Code.Add("gu");
            mLanguage_ISO_639_1_Code.Add("ht");
            mLanguage_ISO_639_1_Code.Add("ha");
            mLanguage_ISO_639_1_Code.Add("he");
            mLanguage_ISO_639_1_Code.Add("hz");
            mLanguage_ISO_639_1_Code.Add("hi");            
            mLanguage_ISO_639_1_Code.Add("ho");
            mLanguage_ISO_639_1_Code.Add("hu");
            mLanguage_ISO_639_1_Code.Add("ia");
            mLanguage_ISO_639_1_Code.Add("id");
            mLanguage_ISO_639_1_Code.Add("ie");
            mLanguage_ISO_639_1_Code.Add("ga");
            mLanguage_ISO_639_1_Code.Add("ig");
            mLanguage_ISO_639_1_Code.Add("ik");
            mLanguage_ISO_639_1_Code.Add("io");
            mLanguage_ISO_639_1_Code.Add("is");
            mLanguage_ISO_639_1_Code.Add("it");
            mLanguage_ISO_639_1_Code.Add("iu");
            mLanguage_ISO_639_1_Code.Add("ja");
            mLanguage_ISO_639_1_Code.Add("jv");
            mLanguage_ISO_639_1_Code.Add("kl");
            mLanguage_ISO_639_1_Code.Add("kn");
            mLanguage_ISO_639_1_Code.Add("kr");
            mLanguage_ISO_639_1_Code.Add("ks");
            mLanguage_ISO_639_1_Code.Add("kk");
            mLanguage_ISO_639_1_Code.Add("km");
            mLanguage_ISO_639_1_Code.Add("ki");
            mLanguage_ISO_639_1_Code.Add("rw");
            mLanguage_ISO_639_1_Code.Add("ky");
            mLanguage_ISO_639_1_Code.Add("kv");
            mLanguage_ISO_639_1_Code.Add("kg");
            mLanguage_ISO_639_1_Code.Add("ko");
            mLanguage_ISO_639_1_Code.Add("ku");
            mLanguage_ISO_639_1_Code.Add("kj");
            mLanguage_ISO_639_1_Code.Add("la");
            mLanguage_ISO_639_1_Code.Add("lb");
            mLanguage_ISO_639_1_Code.Add("lg");
            mLanguage_ISO_639_1_Code.Add("li");
            mLanguage_ISO_639_1_Code.Add("ln");
            mLanguage_ISO_639_1_Code.Add("lo");
            mLanguage_ISO_639_1_Code.Add("lt");
            mLanguage_ISO_639_1_Code.Add("lu");
            mLanguage_ISO_639_1_Code.Add("lv");
            mLanguage_ISO_639_1_Code.Add("gv");
            mLanguage_ISO_639_1_Code.Add("mk");
            mLanguage_ISO_639_1_Code.Add("mg");
            mLanguage_ISO_639_1_Code.Add("ms");
            mLanguage_ISO_639_1_Code.Add("ml");
            mLanguage_ISO_639_1_Code.Add("mt");
            mLanguage_ISO_639_1_Code.Add("mi");
            mLanguage_ISO_639_1_Code.Add("mr");
            mLanguage_ISO_639_1_Code.Add("mh");
            mLanguage_ISO_639_1_Code.Add("mn");
            mLanguage_ISO_639_1_Code.Add("na");
            mLanguage_ISO_639_1_Code.Add("nv");
            mLanguage_ISO_639_1_Code.Add("nd");
            mLanguage_ISO_639_1_Code.Add("ne");
            mLanguage_ISO_639_1_Code.Add("ng");
            mLanguage_ISO_639_1_Code.Add("nb");
            mLanguage_ISO_639_1_Code.Add("nn");
            mLanguage_ISO_639_1_Code.Add("no");
            mLanguage_ISO_639_1_Code.Add("ii");
            mLanguage_ISO_639_1_Code.Add("nr");
            mLanguage_ISO_639_1_Code.Add("oc");
            mLanguage_ISO_639_1_Code.Add("oj");
            mLanguage_ISO_639_1_Code.Add("cu");
            mLanguage_ISO_639_1_Code.Add("om");
            mLanguage_ISO_639_1_Code.Add("or");
            mLanguage_ISO_639_1_Code.Add("os");
            mLanguage_ISO_639_1_Code.Add("pa");
            mLanguage_ISO_639_1_Code.Add("pi");
            mLanguage_ISO_639_1_Code.Add("fa");
            mLanguage_ISO_639_1_Code.Add("pl");
            mLanguage_ISO_639_1_Code.Add("ps");
            mLanguage_ISO_639_1_Code.Add("pt");
            mLanguage_ISO_639_1_Code.Add("qu");
            mLanguage_ISO_639_1_Code.Add("rm");
            mLanguage_ISO_639_1_Code.Add("rn");
            mLanguage_ISO_639_1_Code.Add("ro");
            mLanguage_ISO_639_1_Code.Add("ru");
            mLanguage_ISO_639_1_Code.Add("sa");
            mLanguage_ISO_639_1_Code.Add("sc");
            mLanguage_ISO_639_1_Code.Add("sd");
            mLanguage_ISO_639_1_Code.Add("se");
            mLanguage_ISO_639_1_Code.Add("sm");
            mLanguage_ISO_639_1_Code.Add("sg");
            mLanguage_ISO_639_1_Code.Add("sr");
            mLanguage_ISO_639_1_Code.Add("gd");
            mLanguage_ISO_639_1_Code.Add("sn");
            mLanguage_ISO_639_1_Code.Add("si");
            mLanguage_ISO_639_1_Code.Add("sk");
            mLanguage_ISO_639_1_Code.Add("sl");
            mLanguage_ISO_639_1_Code.Add("so");
            mLanguage_ISO_639_1_Code.Add("st");
            mLanguage_ISO_639_1_Code.Add("es");
            mLanguage_ISO_639_1_Code.Add("su");
            mLanguage_ISO_639_1_Code.Add("sw");
            mLanguage_ISO_639_1_Code.Add("ss");
            mLanguage_ISO_639_1_Code.Add("sv");
            mLanguage_ISO_639_1_Code.Add("ta");
            mLanguage_ISO_639_1_Code.Add("te");
            mLanguage_ISO_639_1_Code.Add("tg");
            mLanguage_ISO_639_1_Code.Add("th");
            mLanguage_ISO_639_1_Code.Add("ti");
            mLanguage_ISO_639_1_Code.Add("bo");
            mLanguage_ISO_639_1_Code.Add("tk");
            mLanguage_ISO_639_1_Code.Add("tl");
            mLanguage_ISO_639_1_Code.Add("tn");
            mLanguage_ISO_639_1_Code.Add("to");
            mLanguage_ISO_639_1_Code.Add("tr");
            mLanguage_ISO_639_1_Code.Add("ts");
            mLanguage_ISO_639_1_Code.Add("tt");
            mLanguage_ISO_639_1_Code.Add("tw");
            mLanguage_ISO_639_1_Code.Add("ty");
            mLanguage_ISO_639_1_Code.Add("ug");
            mLanguage_ISO_639_1_Code.Add("uk");
            mLanguage_ISO_639_1_Code.Add("ur");
            mLanguage_ISO_639_1_Code.Add("uz");
            mLanguage_ISO_639_1_Code.Add("ve");
            mLanguage_ISO_639_1_Code.Add("vi");
            mLanguage_ISO_639_1_Code.Add("vo");
            mLanguage_ISO_639_1_Code.Add("wa");
            mLanguage_ISO_639_1_Code.Add("cy");
            mLanguage_ISO_639_1_Code.Add("wo");
            mLanguage_ISO_639_1_Code.Add("fy");
            mLanguage_ISO_639_1_Code.Add("xh");
            mLanguage_ISO_639_1_Code.Add("yi");
            mLanguage_ISO_639_1_Code.Add("yo");
            mLanguage_ISO_639_1_Code.Add("za");
            mLanguage_ISO_639_1_Code.Add("zu"); 

            // Same order as the two-letter list, so the same index gives both codes for a
            // language, for example index 40 gives "en" there and "eng" here.
            mLanguage_ISO_639_2T_Code.Add("abk");
            mLanguage_ISO_639_2T_Code.Add("aar");
            mLanguage_ISO_639_2T_Code.Add("afr");
            mLanguage_ISO_639_2T_Code.Add("aka");
            mLanguage_ISO_639_2T_Code.Add("sqi");
            mLanguage_ISO_639_2T_Code.Add("amh");
            mLanguage_ISO_639_2T_Code.Add("ara");
            mLanguage_ISO_639_2T_Code.Add("arg");
            mLanguage_ISO_639_2T_Code.Add("hye");
            mLanguage_ISO_639_2T_Code.Add("asm");            
            mLanguage_ISO_639_2T_Code.Add("ava");
            mLanguage_ISO_639_2T_Code.Add("ave");
            mLanguage_ISO_639_2T_Code.Add("aym");
            mLanguage_ISO_639_2T_Code.Add("aze");
            mLanguage_ISO_639_2T_Code.Add("bam");
            mLanguage_ISO_639_2T_Code.Add("bak");
            mLanguage_ISO_639_2T_Code.Add("eus");
            mLanguage_ISO_639_2T_Code.Add("bel");
            mLanguage_ISO_639_2T_Code.Add("ben");
            mLanguage_ISO_639_2T_Code.Add("bih");
            mLanguage_ISO_639_2T_Code.Add("bis");
            mLanguage_ISO_639_2T_Code.Add("bos");
            mLanguage_ISO_639_2T_Code.Add("bre");
            mLanguage_ISO_639_2T_Code.Add("bul");
            mLanguage_ISO_639_2T_Code.Add("mya");
            mLanguage_ISO_639_2T_Code.Add("cat");
            mLanguage_ISO_639_2T_Code.Add("cha");
            mLanguage_ISO_639_2T_Code.Add("che");
            mLanguage_ISO_639_2T_Code.Add("nya");
            mLanguage_ISO_639_2T_Code.Add("zho");
            mLanguage_ISO_639_2T_Code.Add("chv");
            mLanguage_ISO_639_2T_Code.Add("cor");
            mLanguage_ISO_639_2T_Code.Add("cos");
            mLanguage_ISO_639_2T_Code.Add("cre");
            mLanguage_ISO_639_2T_Code.Add("hrv");
            mLanguage_ISO_639_2T_Code.Add("ces");
            mLanguage_ISO_639_2T_Code.Add("dan");
            mLanguage_ISO_639_2T_Code.Add("div");
            mLanguage_ISO_639_2T_Code.Add("nld");
            mLanguage_ISO_639_2T_Code.Add("dzo");
            mLanguage_ISO_639_2T_Code.Add("eng");
            mLanguage_ISO_639_2T_Code.Add("epo");
            mLanguage_ISO_639_2T_Code.Add("est");
            mLanguage_ISO_639_2T_Code.Add("ewe");
            mLanguage_ISO_639_2T_Code.Add("fao");
            mLanguage_ISO_639_2T_Code.Add("fij");
            mLanguage_ISO_639_2T_Code.Add("fil");
            mLanguage_ISO_639_2T_Code.Add("fin");
            mLanguage_ISO_639_2T_Code.Add("fra");
            mLanguage_ISO_639_2T_Code.Add("ful");
            mLanguage_ISO_639_2T_Code.Add("glg");
            mLanguage_ISO_639_2T_Code.Add("kat");
            mLanguage_ISO_639_2T_Code.Add("deu");
            mLanguage_ISO_639_2T_Code.Add("ell");
            mLanguage_ISO_639_2T_Code.Add("grn");
            mLanguage_ISO_639_2T_Code.Add("guj");
            mLanguage_ISO_639_2T_Code.Add("hat");
            mLanguage_ISO_639_2T_Code.Add("hau");
            mLanguage_ISO_639_2T_Code.Add("heb");
            mLanguage_ISO_639_2T_Code.Add("her");
            mLanguage_ISO_639_2T_Code.Add("hin");            
            mLanguage_ISO_639_2T_Code.Add("hmo");
            mLanguage_ISO_639_2T_Code.Add("hun");
            mLanguage_ISO_639_2T_Code.Add("ina");
            mLanguage_ISO_639_2T_Code.Add("ind");
            mLanguage_ISO_639_2T_Code.Add("ile");
            mLanguage_ISO_639_2T_Code.Add("gle");
            mLanguage_ISO_639_2T_Code.Add("ibo");
            mLanguage_ISO_639_2T_Code.Add("ipk");
            mLanguage_ISO_639_2T_Code.Add("ido");
            mLanguage_ISO_639_2T_Code.Add("isl");
            mLanguage_ISO_639_2T_Code.Add("ita");
            mLanguage_ISO_639_2T_Code.Add("iku");
            mLanguage_ISO_639_2T_Code.Add("jpn");
            mLanguage_ISO_639_2T_Code.Add("jav");
            mLanguage_ISO_639_2T_Code.Add("kal");
            mLanguage_ISO_639_2T_Code.Add("kan");
            mLanguage_ISO_639_2T_Code.Add("kau");
            mLanguage_ISO_639_2T_Code.Add("kas");
            mLanguage_ISO_639_2T_Code.Add("kaz");
            mLanguage_ISO_639_2T_Code.Add("khm");
            mLanguage_ISO_639_2T_Code.Add("kik");
            mLanguage_ISO_639_2T_Code.Add("kin");
            mLanguage_ISO_639_2T_Code.Add("kir");
            mLanguage_ISO_639_2T_Code.Add("kom");
            mLanguage_ISO_639_2T_Code.Add("kon");
            mLanguage_ISO_639_2T_Code.Add("kor");
            mLanguage_ISO_639_2T_Code.Add("kur");
            mLanguage_ISO_639_2T_Code.Add("kua");
            mLanguage_ISO_639_2T_Code.Add("lat");
            mLanguage_ISO_639_2T_Code.Add("ltz");
            mLanguage_ISO_639_2T_Code.Add("lug");
            mLanguage_ISO_639_2T_Code.Add("lim");
            mLanguage_ISO_639_2T_Code.Add("lin");
            mLanguage_ISO_639_2T_Code.Add("lao");
            mLanguage_ISO_639_2T_Code.Add("lit");
            mLanguage_ISO_639_2T_Code.Add("lub");
            mLanguage_ISO_639_2T_Code.Add("lav");
            mLanguage_ISO_639_2T_Code.Add("glv");
            mLanguage_ISO_639_2T_Code.Add("mkd");
            mLanguage_ISO_639_2T_Code.Add("mlg");
            mLanguage_ISO_639_2T_Code.Add("msa");
            mLanguage_ISO_639_2T_Code.Add("mal");
            mLanguage_ISO_639_2T_Code.Add("mlt");
            mLanguage_ISO_639_2T_Code.Add("mri");
            mLanguage_ISO_639_2T_Code.Add("mar");
            mLanguage_ISO_639_2T_Code.Add("mah");
            mLanguage_ISO_639_2T_Code.Add("mon");
            mLanguage_ISO_639_2T_Code.Add("nau");
            mLanguage_ISO_639_2T_Code.Add("nav");
            mLanguage_ISO_639_2T_Code.Add("nde");
            mLanguage_ISO_639_2T_Code.Add("nep");
            mLanguage_ISO_639_2T_Code.Add("ndo");
            mLanguage_ISO_639_2T_Code.Add("nob");
            mLanguage_ISO_639_2T_Code.Add("nno");
            mLanguage_ISO_639_2T_Code.Add("nor");
            mLanguage_ISO_639_2T_Code.Add("iii");
            mLanguage_ISO_639_2T_Code.Add("nbl");
            mLanguage_ISO_639_2T_Code.Add("oci");
            mLanguage_ISO_639_2T_Code.Add("oji");
            mLanguage_ISO_639_2T_Code.Add("chu");
            mLanguage_ISO_639_2T_Code.Add("orm");
            mLanguage_ISO_639_2T_Code.Add("ori");
            mLanguage_ISO_639_2T_Code.Add("oss");
            mLanguage_ISO_639_2T_Code.Add("pan");
            mLanguage_ISO_639_2T_Code.Add("pli");
            mLanguage_ISO_639_2T_Code.Add("fas");
            mLanguage_ISO_639_2T_Code.Add("pol");
            mLanguage_ISO_639_2T_Code.Add("pus");
            mLanguage_ISO_639_2T_Code.Add("por");
            mLanguage_ISO_639_2T_Code.Add("que");
            mLanguage_ISO_639_2T_Code.Add("roh");
            mLanguage_ISO_639_2T_Code.Add("run");
            mLanguage_ISO_639_2T_Code.Add("ron");
            mLanguage_ISO_639_2T_Code.Add("rus");
            mLanguage_ISO_639_2T_Code.Add("san");
            mLanguage_ISO_639_2T_Code.Add("srd");
            mLanguage_ISO_639_2T_Code.Add("snd");
            mLanguage_ISO_639_2T_Code.Add("sme");
            mLanguage_ISO_639_2T_Code.Add("smo");
            mLanguage_ISO_639_2T_Code.Add("sag");
            mLanguage_ISO_639_2T_Code.Add("srp");
            mLanguage_ISO_639_2T_Code.Add("gla");
            mLanguage_ISO_639_2T_Code.Add("sna");
            mLanguage_ISO_639_2T_Code.Add("sin");
            mLanguage_ISO_639_2T_Code.Add("slk");
            mLanguage_ISO_639_2T_Code.Add("slv");
            mLanguage_ISO_639_2T_Code.Add("som");
            mLanguage_ISO_639_2T_Code.Add("sot");
            mLanguage_ISO_639_2T_Code.Add("spa");
            mLanguage_ISO_639_2T_Code.Add("sun");
            mLanguage_ISO_639_2T_Code.Add("swa");
            mLanguage_ISO_639_2T_Code.Add("ssw");
            mLanguage_ISO_639_2T_Code.Add("swe");
            mLanguage_ISO_639_2T_Code.Add("tam");
            mLanguage_ISO_639_2T_Code.Add("tel");
            mLanguage_ISO_639_2T_Code.Add("tgk");
            mLanguage_ISO_639_2T_Code.Add("tha");
            mLanguage_ISO_639_2T_Code.Add("tir");
            mLanguage_ISO_639_2T_Code.Add("bod");
            mLanguage_ISO_639_2T_Code.Add("tuk");
            mLanguage_ISO_639_2T_Code.Add("tgl");
            mLanguage_ISO_639_2T_Code.Add("tsn");
            mLanguage_ISO_639_2T_Code.Add("ton");
            mLanguage_ISO_639_2T_Code.Add("tur");
            mLanguage_ISO_639_2T_Code.Add("tso");
            mLanguage_ISO_639_2T_Code.Add("tat");
            mLanguage_ISO_639_2T_Code.Add("twi");
            mLanguage_ISO_639_2T_Code.Add("tah");
            mLanguage_ISO_639_2T_Code.Add("uig");
            mLanguage_ISO_639_2T_Code.Add("ukr");
            mLanguage_ISO_639_2T_Code.Add("urd");
            mLanguage_ISO_639_2T_Code.Add("uzb");
            mLanguage_ISO_639_2T_Code.Add("ven");
            mLanguage_ISO_639_2T_Code.Add("vie");
            mLanguage_ISO_639_2T_Code.Add("vol");
            mLanguage_ISO_639_2T_Code.Add("wln");
            mLanguage_ISO_639_2T_Code.Add("cym");
            mLanguage_ISO_639_2T_Code.Add("wol");
            mLanguage_ISO_639_2T_Code.Add("fry");
            mLanguage_ISO_639_2T_Code.Add("xho");
            mLanguage_ISO_639_2T_Code.Add("yid");
            mLanguage_ISO_639_2T_Code.Add("yor");
            mLanguage_ISO_639_2T_Code.Add("zha");
            mLanguage_ISO_639_2T_Code.Add("zul");

            // Names here are shorter forms ("Catalan", "Dutch", "Hebrew", "Haitian Creole"), so a
            // name that works with GoogleLanguageProperties can miss in LanguageProperties and the
            // reverse; callers must use the name list that matches the method they call.
            mGoogle_Lang_ISO_Name.Add("Afrikaans");
            mGoogle_Lang_ISO_Name.Add("Albanian");
            mGoogle_Lang_ISO_Name.Add("Arabic");
            mGoogle_Lang_ISO_Name.Add("Azerbaijani");
            mGoogle_Lang_ISO_Name.Add("Basque");
            mGoogle_Lang_ISO_Name.Add("Bengali");
            mGoogle_Lang_ISO_Name.Add("Belarusian");
            mGoogle_Lang_ISO_Name.Add("Bulgarian");
            mGoogle_Lang_ISO_Name.Add("Catalan");
            mGoogle_Lang_ISO_Name.Add("Chinese");
            mGoogle_Lang_ISO_Name.Add("Croatian");
            mGoogle_Lang_ISO_Name.Add("Czech");
            mGoogle_Lang_ISO_Name.Add("Danish");
            mGoogle_Lang_ISO_Name.Add("Dutch");
            mGoogle_Lang_ISO_Name.Add("English");
            mGoogle_Lang_ISO_Name.Add("Esperanto");
            mGoogle_Lang_ISO_Name.Add("Estonian");
            mGoogle_Lang_ISO_Name.Add("Filipino");
            mGoogle_Lang_ISO_Name.Add("Finnish");
            mGoogle_Lang_ISO_Name.Add("French");
            mGoogle_Lang_ISO_Name.Add("Galician");
            mGoogle_Lang_ISO_Name.Add("Georgian");
            mGoogle_Lang_ISO_Name.Add("German");
            mGoogle_Lang_ISO_Name.Add("Greek");
            mGoogle_Lang_ISO_Name.Add("Gujarati");
            mGoogle_Lang_ISO_Name.Add("Haitian Creole");
            mGoogle_Lang_ISO_Name.Add("Hebrew");
            mGoogle_Lang_ISO_Name.Add("Hindi");
            mGoogle_Lang_ISO_Name.Add("Hungarian");
            mGoogle_Lang_ISO_Name.Add("Icelandic");
            mGoogle_Lang_ISO_Name.Add("Indonesian");
            mGoogle_Lang_ISO_Name.Add("Irish");
            mGoogle_Lang_ISO_Name.Add("Italian");
            mGoogle_Lang_ISO_Name.Add("Japanese");
            mGoogle_Lang_ISO_Name.Add("Kannada");
            mGoogle_Lang_ISO_Name.Add("Korean");
            mGoogle_Lang_ISO_Name.Add("Latin");
            mGoogle_Lang_ISO_Name.Add("Latvian");
            mGoogle_Lang_ISO_Name.Add("Lithuanian");
            mGoogle_Lang_ISO_Name.Add("Macedonian");
            mGoogle_Lang_ISO_Name.Add("Malay");
            mGoogle_Lang_ISO_Name.Add("Maltese");
            mGoogle_Lang_ISO_Name.Add("Norwegian");
            mGoogle_Lang_ISO_Name.Add("Persian");
            mGoogle_Lang_ISO_Name.Add("Polish");
            mGoogle_Lang_ISO_Name.Add("Portuguese");
            mGoogle_Lang_ISO_Name.Add("Romanian");
            mGoogle_Lang_ISO_Name.Add("Russian");
            mGoogle_Lang_ISO_Name.Add("Serbian");
            mGoogle_Lang_ISO_Name.Add("Slovak");
            mGoogle_Lang_ISO_Name.Add("Slovenian");
            mGoogle_Lang_ISO_Name.Add("Spanish");
            mGoogle_Lang_ISO_Name.Add("Swahili");
            mGoogle_Lang_ISO_Name.Add("Swedish");
            mGoogle_Lang_ISO_Name.Add("Tamil");
            mGoogle_Lang_ISO_Name.Add("Telugu");
            mGoogle_Lang_ISO_Name.Add("Thai");
            mGoogle_Lang_ISO_Name.Add("Turkish");
            mGoogle_Lang_ISO_Name.Add("Ukrainian");
            mGoogle_Lang_ISO_Name.Add("Urdu");
            mGoogle_Lang_ISO_Name.Add("Vietnamese");
            mGoogle_Lang_ISO_Name.Add("Welsh");
            mGoogle_Lang_ISO_Name.Add("Yiddish");
            
            // Codes must stay in the same order as mGoogle_Lang_ISO_Name; GoogleLanguageProperties
            // reads this list at the index found there, so an inserted or missing code shifts
            // every later result.
            mGoogle_Lang_ISO_639_1_Code.Add("af");
            mGoogle_Lang_ISO_639_1_Code.Add("sq");
            mGoogle_Lang_ISO_639_1_Code.Add("ar");
            mGoogle_Lang_ISO_639_1_Code.Add("az");
            mGoogle_Lang_ISO_639_1_Code.Add("eu");
            mGoogle_Lang_ISO_639_1_Code.Add("bn");
            mGoogle_Lang_ISO_639_1_Code.Add("be");
            mGoogle_Lang_ISO_639_1_Code.Add("bg");
            mGoogle_Lang_ISO_639_1_Code.Add("ca");
            mGoogle_Lang_ISO_639_1_Code.Add("zh");
            mGoogle_Lang_ISO_639_1_Code.Add("hr");
            mGoogle_Lang_ISO_639_1_Code.Add("cs");
            mGoogle_Lang_ISO_639_1_Code.Add("da");
            mGoogle_Lang_ISO_639_1_Code.Add("nl");
            mGoogle_Lang_ISO_639_1_Code.Add("en");
            mGoogle_Lang_ISO_639_1_Code.Add("eo");
            mGoogle_Lang_ISO_639_1_Code.Add("et");
            // Filipino is index 17 in the Google name list, and its code at index 17 is "tl".
            mGoogle_Lang_ISO_639_1_Code.Add("tl");
            mGoogle_Lang_ISO_639_1_Code.Add("fi");
            mGoogle_Lang_ISO_639_1_Code.Add("fr");
            mGoogle_Lang_ISO_639_1_Code.Add("gl");
            mGoogle_Lang_ISO_639_1_Code.Add("ka");
            mGoogle_Lang_ISO_639_1_Code.Add("de");
            mGoogle_Lang_ISO_639_1_Code.Add("el");
            mGoogle_Lang_ISO_639_1_Code.Add("gu");
            mGoogle_Lang_ISO_639_1_Code.Add("ht");
            // Hebrew is index 26 in the Google name list and maps to "iw" here, while the general
            // two-letter list gives "he" for Hebrew; choosing the list therefore changes the code
            // a caller gets.
            mGoogle_Lang_ISO_639_1_Code.Add("iw");
            mGoogle_Lang_ISO_639_1_Code.Add("hi");
            mGoogle_Lang_ISO_639_1_Code.Add("hu");
            mGoogle_Lang_ISO_639_1_Code.Add("is");
            mGoogle_Lang_ISO_639_1_Code.Add("id");
            mGoogle_Lang_ISO_639_1_Code.Add("ga");
            mGoogle_Lang_ISO_639_1_Code.Add("it");
            mGoogle_Lang_ISO_639_1_Code.Add("ja");
            mGoogle_Lang_ISO_639_1_Code.Add("kn");
            mGoogle_Lang_ISO_639_1_Code.Add("ko");
            mGoogle_Lang_ISO_639_1_Code.Add("la");
            mGoogle_Lang_ISO_639_1_Code.Add("lv");
            mGoogle_Lang_ISO_639_1_Code.Add("lt");
            mGoogle_Lang_ISO_639_1_Code.Add("mk");
            mGoogle_Lang_ISO_639_1_Code.Add("ms");
            mGoogle_Lang_ISO_639_1_Code.Add("mt");
            mGoogle_Lang_ISO_639_1_Code.Add("no");
            mGoogle_Lang_ISO_639_1_Code.Add("fa");
            mGoogle_Lang_ISO_639_1_Code.Add("pl");
            mGoogle_Lang_ISO_639_1_Code.Add("pt");
            mGoogle_Lang_ISO_639_1_Code.Add("ro");
            mGoogle_Lang_ISO_639_1_Code.Add("ru");
            mGoogle_Lang_ISO_639_1_Code.Add("sr");
            mGoogle_Lang_ISO_639_1_Code.Add("sk");
            mGoogle_Lang_ISO_639_1_Code.Add("sl");
            mGoogle_Lang_ISO_639_1_Code.Add("es");
            mGoogle_Lang_ISO_639_1_Code.Add("sw");
            mGoogle_Lang_ISO_639_1_Code.Add("sv");
            mGoogle_Lang_ISO_639_1_Code.Add("ta");
            mGoogle_Lang_ISO_639_1_Code.Add("te");
            mGoogle_Lang_ISO_639_1_Code.Add("th");
            mGoogle_Lang_ISO_639_1_Code.Add("tr");
            mGoogle_Lang_ISO_639_1_Code.Add("uk");
            mGoogle_Lang_ISO_639_1_Code.Add("ur");
            mGoogle_Lang_ISO_639_1_Code.Add("vi");
            mGoogle_Lang_ISO_639_1_Code.Add("cy");
            mGoogle_Lang_ISO_639_1_Code.Add("yi");            
        }

        /// <summary>
        /// Chains to the parameterless constructor first, so all tables are filled before the two
        /// codes are stored; the codes are stored as given, with no check against either code list.
        /// </summary>
        public GoogleTranslate(string mTransFrom6391Code, string mTransTo6391Code) : this()
        {
            this.TranslateCodeFrom = mTransFrom6391Code;
            this.TranslateCodeTo = mTransTo6391Code;
        }


        /// <summary>
        /// Finds the name's index in mLanguage_ISO_Name and copies the values at that index from
        /// the four sibling lists into a new LanguageISO639. For "English" the index is 40, giving
        /// family "Indo-European", native name "English", and codes "en" and "eng".
        /// </summary>
        public LanguageISO639 LanguageProperties( string mISOLangName)
        {


            LanguageISO639 mLangResult;
            mLangResult = new LanguageISO639();

            // Returns -1 for any name not stored exactly in mLanguage_ISO_Name, including a
            // different letter case or a null argument.
            int mLangResultIndex = LanguageIndexOf(mISOLangName);
            if (mLangResultIndex < 0)
            {
                // The message box text includes the requested name, and showing it blocks the
                // calling thread until the user closes it.
                string str = string.Format("Η γλώσσα {0} δεν υπάρχει μέσα στην λίστα των γλωσσών για μετάφραση.", mISOLangName);
                System.Windows.Forms.MessageBox.Show(str, @"Error (AlnoLin.Web.Google, LanguageISO())",
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk,
                                System.Windows.Forms.MessageBoxDefaultButton.Button1);


                // On a miss the caller still gets an object, created but never filled, so the only
                // signs of failure are its unset fields or a -1 from LanguageIndexOf called
                // beforehand.
                return mLangResult;
            }

            // The name field is filled from the argument, which equals the stored entry because
            // the search matched it exactly.
            mLangResult.ISOLanguageName = mISOLangName;
            // Each sibling list is read at the same index found in the name list, so this works
            // only while all five lists have the same length and order.
            mLangResult.LanguageFamily = mLanguage_Family[mLangResultIndex].ToString();
            mLangResult.NativeName = mLanguage_Native_Name[mLangResultIndex].ToString();
            mLangResult.ISOCode639_1 = mLanguage_ISO_639_1_Code[mLangResultIndex].ToString();
            mLangResult.ISOCode639_2T = mLanguage_ISO_639_2T_Code[mLangResultIndex].ToString();

            return mLangResult;
        }

        /// <summary>
        /// Works like LanguageProperties but against the two Google lists. For "Hebrew" the index
        /// is 26 and the code is "iw". Only the name and two-letter code are filled, because the
        /// Google tables hold no family, native name or three-letter code.
        /// </summary>
        public LanguageISO639 GoogleLanguageProperties(string mGoogleLangISOName)
        {
            LanguageISO639 mLangResult;
            mLangResult = new LanguageISO639();

            // Searches only the Google name list, so names written only in the general form, such
            // as "Catalan, Valencian", return -1 here.
            int mLangResultIndex = GoogleLanguageIndexOf(mGoogleLangISOName);
            if (mLangResultIndex < 0)
            {
                string str = string.Format("Η γλώσσα {0} δεν υπάρχει μέσα στην λίστα των γλωσσών για μετάφραση.",mGoogleLangISOName);
                System.Windows.Forms.MessageBox.Show(str, @"Error (AlnoLin.Web.Google, GoogleLanguageISO())",
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk,
                                System.Windows.Forms.MessageBoxDefaultButton.Button1);


                // As in LanguageProperties, a miss returns a new object with none of its fields
                // set.
                return mLangResult;
            }           
            // The remaining fields of the result are not touched, so family, native name and
            // three-letter code keep whatever the new LanguageISO639 held.
            mLangResult.ISOLanguageName = mGoogleLangISOName;            
            mLangResult.ISOCode639_1 = mGoogle_Lang_ISO_639_1_Code[mLangResultIndex].ToString();
            
            return mLangResult;
        }

        /// <summary>
        /// ArrayList.ToArray builds a new string array on every call, so changing the returned
        /// array does not change the stored list. Its order matches the other four general getters,
        /// so index i lines up across all of them.
        /// </summary>
        public string[] LanguageISONames()
        {
            return (string[])mLanguage_ISO_Name.ToArray(typeof(string));
        }

        /// <summary>
        /// Same index order as LanguageISONames; for example element 40 of this array is the family
        /// of element 40 of that one.
        /// </summary>
        public string[] LanguageFamilies()
        {
            return (string[])mLanguage_Family.ToArray(typeof(string));
        }
        /// <summary>
        /// Same index order as LanguageISONames; values can contain scripts and invisible
        /// characters that a display control must handle.
        /// </summary>
        public string[] Language_NativeNames()
        {
            return (string[])mLanguage_Native_Name.ToArray(typeof(string));
        }

        /// <summary>
        /// Same index order as LanguageISONames; these two-letter codes come from the general list,
        /// which differs in places from GoogleLangCodesISO639_1.
        /// </summary>
        public string[] LanguageISOCodes639_1()
        {
            return (string[])mLanguage_ISO_639_1_Code.ToArray(typeof(string));
        }

        /// <summary>
        /// Same index order as LanguageISONames, returning the three-letter codes as a new array on
        /// each call.
        /// </summary>
        public string[] LanguageISOCodes639_2T()
        {
            return (string[])mLanguage_ISO_639_2T_Code.ToArray(typeof(string));
        }

        /// <summary>
        /// Returns the position of a name in mLanguage_ISO_Name, or -1 when it is absent. ArrayList
        /// compares with Equals, which for strings is an exact, case-sensitive match, so "english"
        /// gives -1 while "English" gives 40. The list is scanned once by Contains and again by
        /// IndexOf when the name is present.
        /// </summary>
        public int LanguageIndexOf(string mLangISOLangName) 
        {
            int mLangIndex = -1;
            if (mLanguage_ISO_Name.Contains(mLangISOLangName))
            {
                mLangIndex=mLanguage_ISO_Name.IndexOf(mLangISOLangName);
            }
            return mLangIndex;
        }

        /// <summary>
        /// Returns a new array in Google list order, aligned by index with GoogleLangCodesISO639_1,
        /// so a caller can show names and send the code at the same index.
        /// </summary>
        public string[] GoogleLangISONames()
        {
            return (string[])mGoogle_Lang_ISO_Name.ToArray(typeof(string));
        }

        /// <summary>
        /// Same index order as GoogleLangISONames; element 14 is "en", matching "English" at
        /// element 14 there.
        /// </summary>
        public string[] GoogleLangCodesISO639_1()
        {
            return (string[])mGoogle_Lang_ISO_639_1_Code.ToArray(typeof(string));
        }       

        /// <summary>
        /// Same exact, case-sensitive search as LanguageIndexOf, but over the 63 Google names; the
        /// index returned is valid only for the two Google lists.
        /// </summary>
        public int GoogleLanguageIndexOf(string mGoogleLangISOName)
        {
            int mLangIndex = -1;
            if (mGoogle_Lang_ISO_Name.Contains(mGoogleLangISOName))
            {
                mLangIndex = mGoogle_Lang_ISO_Name.IndexOf(mGoogleLangISOName);
            }
            return mLangIndex;
        }

        /// <summary>
        /// Plain storage for the source code used by Translate; any string is accepted, and only a
        /// blank value is rejected later when Translate runs.
        /// </summary>
        public string TranslateCodeFrom 
        {
            get { return mTranslateCodeFrom; }
            set { mTranslateCodeFrom = value; }
        }

        /// <summary>
        /// Plain storage for the target code used by Translate, with the same rules as
        /// TranslateCodeFrom.
        /// </summary>
        public string TranslateCodeTo
        {
            get { return mTranslateCodeTo; }
            set { mTranslateCodeTo = value; }
        }
        /// <summary>
        /// Stores both codes on the instance before translating, so later calls to the one-argument
        /// Translate keep using this pair until it is changed again.
        /// </summary>
        public string Translate(string mStringToTranslate, string mTransFrom6391Code, string mTransTo6391Code)
        {
            TranslateCodeFrom = mTransFrom6391Code;
            TranslateCodeTo = mTransTo6391Code;

            return this.Translate(mStringToTranslate);
        }
        /// <summary>
        /// Sends the text and the stored code pair to the translation page, downloads the HTML, and
        /// cuts out the text of the first span element that has a title attribute as the result.
        /// The result is an empty string when the codes are blank or when the download or the
        /// cutting fails.
        /// </summary>
        public string Translate(string mStringToTranslate)
        {            
            string mTranslatedStringf = "";
            // Only blank or whitespace-only codes are rejected here; any other text goes into the
            // request unchanged. Both codes must be non-null, because these Trim calls run before
            // the try block.
            if (this.TranslateCodeFrom.Trim().Length==0 || this.TranslateCodeTo.Trim().Length==0)
            {
                System.Windows.Forms.MessageBox.Show("Οι ιδιότητες 'TranslateFrom' και 'TranslateTo' δεν περιέχουν σωστό κωδικό 'ISO 639 1'",
                                                    @"Error (AlnoLin.Web.Google, Translate())",
                                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand,
                                    System.Windows.Forms.MessageBoxDefaultButton.Button1);
                // This early return skips the final Trim, which does not matter because the value
                // is still the empty string.
                return mTranslatedStringf;
            }
            try
            {
                string mGoogleLanguageCode;
                string mGoogleURL;
                // Builds the language pair in source|target form; with From "en" and To "fr" this
                // gives "en|fr". The codes are inserted without URL encoding.
                mGoogleLanguageCode = string.Format("{0}|{1}", this.TranslateCodeFrom, this.TranslateCodeTo);
                // Only the text is URL-encoded; HttpUtility.UrlEncode turns "Hello world" into
                // "Hello+world", so the query becomes text=Hello+world&langpair=en|fr.
                mGoogleURL = string.Format("http://www.google.com/translate_t?hl=en&ie=UTF8&text={0}&langpair={1}",
                                            HttpUtility.UrlEncode(mStringToTranslate), mGoogleLanguageCode);

                // A new WebClient is created on each call, so nothing about one request carries
                // over to the next.
                WebClient mWebClient = new WebClient();
                // The encoding must match the page's bytes for non-Latin results to come out
                // intact; with a different Encoding the same response decodes to different
                // characters.
                mWebClient.Encoding = mEncoding;
                // DownloadString blocks until the whole page arrives; network and HTTP errors
                // throw, and the catch block below turns them into an empty result.
                mTranslatedStringf = mWebClient.DownloadString(mGoogleURL);

                // First cut: everything up to and including the first `<span title="` is dropped.
                // For a page containing `<span title="Hello world" ...>Bonjour le monde</span>`,
                // what remains starts with `Hello world" ...>Bonjour`.
                mTranslatedStringf = mTranslatedStringf.Substring(
                        mTranslatedStringf.IndexOf("<span title=\"") +
                        "<span title=\"".Length);

                // Second cut: drops the rest of the title attribute and the span's opening tag up
                // to its first `>`, leaving `Bonjour le monde</span>...` in the example. If no `>`
                // is found, IndexOf gives -1 and the cut starts at 0, changing nothing.
                mTranslatedStringf = mTranslatedStringf.Substring(
                        mTranslatedStringf.IndexOf(">") + 1);
                // Third cut keeps only the text before the first `</span>`, giving `Bonjour le
                // monde`. If that tag is absent, IndexOf returns -1 and Substring(0, -1) throws,
                // which the catch block turns into an empty result.
                mTranslatedStringf = mTranslatedStringf.Substring(0,
                        mTranslatedStringf.IndexOf("</span>"));
                // Converts HTML entities in the cut text back to characters, for example `&#39;`
                // to an apostrophe and `&amp;` to `&`, so the caller gets plain text.
                mTranslatedStringf = HttpUtility.HtmlDecode(mTranslatedStringf);
            }
            catch (Exception exc)
            {
                // Any exception from the request or the string cutting lands here; resetting the
                // result makes the method return an empty string instead of half-cut HTML.
                mTranslatedStringf = "";

                System.Windows.Forms.MessageBox.Show(exc.Message, @"Error (AlnoLin.Web.Google, Translate())",
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand,
                                System.Windows.Forms.MessageBoxDefaultButton.Button1);
                
                // Besides the message box, the full exception is written to the console, which is
                // the only place where its stack trace is kept.
                Console.WriteLine("{0} Exception caught.", exc);                
            }
            // Trims surrounding whitespace from the translated text; on the failure path this
            // trims the empty string.
            return mTranslatedStringf.Trim();
        }

        /// <summary>
        /// Changes how later Translate calls decode the downloaded page; the new value is used from
        /// the next request on.
        /// </summary>
        public Encoding Encoding
        {
            get { return mEncoding; }
            set { mEncoding = value; }
        }

        /// <summary>
        /// Runs the cleanup with true, which also sets rbDisposed, and tells the runtime not to run
        /// a finalizer for this object.
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Clears and drops the five general lists and the encoding the first time it runs with
        /// true. Methods that read those five lists cannot be used afterwards, while the two Google
        /// lists and the stored codes are left in place.
        /// </summary>
        protected virtual void Dispose(Boolean bDisposAll)
        {
            if (rbDisposed == false)
            {
                // Each list is cleared before its reference is dropped, so any other reference
                // still holding the same ArrayList object sees it empty.
                mLanguage_ISO_Name.Clear();
                mLanguage_ISO_Name = null;
                mLanguage_Family.Clear();
                mLanguage_Family = null;
                mLanguage_Native_Name.Clear();
                mLanguage_Native_Name = null;
                mLanguage_ISO_639_1_Code.Clear();
                mLanguage_ISO_639_1_Code = null;
                mLanguage_ISO_639_2T_Code.Clear();
                mLanguage_ISO_639_2T_Code = null;

                // After this Encoding returns null, and Translate would pass that null to
                // WebClient on its next call.
                mEncoding = null;

                // The flag is set only for a full dispose, so a later call to Dispose() returns
                // without touching the already-dropped lists.
                if (bDisposAll == true)
                {
                    rbDisposed = true;
                }
            }
        }
    }
}
