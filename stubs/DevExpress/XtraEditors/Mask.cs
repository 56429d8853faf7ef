// Stand-in for DevExpress (not served here): edit masks. A mask decides which keys a text editor takes,
// how its text turns into a value and back; what does not fit the mask is refused.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom, TimeSpan, DateOnly, TimeOnly }
    public enum AutoCompleteType { Default, None, Strong, Optimistic }

    /// <summary>
    /// MaskManager and DateTimeMaskManager are empty in this stub, while in DevExpress the mask
    /// manager does the mask's editing work.
    /// </summary>
    public class MaskManager { }
    public class DateTimeMaskManager : MaskManager { }

    public class MaskProperties
    {
        MaskType maskType; string editMask = "";
        public event EventHandler Changed;
        public MaskType MaskType { get { return maskType; } set { maskType = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public string EditMask { get { return editMask; } set { editMask = value ?? ""; Changed?.Invoke(this, EventArgs.Empty); } }
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool BeepOnError { get; set; }
        public bool SaveLiteral { get; set; } = true;
        /// <summary>
        /// ShowPlaceHolders and AutoComplete are only stored in this stub: no placeholder
        /// characters are drawn and nothing is completed. In DevExpress, placeholders show in
        /// unfilled mask positions and masked input can be auto-completed.
        /// </summary>
        public bool ShowPlaceHolders { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public bool IgnoreMaskBlank { get; set; } = true;
        public AutoCompleteType AutoComplete { get; set; }
        public CultureInfo Culture { get; set; }

        CultureInfo Cult { get { return Culture ?? CultureInfo.CurrentCulture; } }
        bool IsPercent { get { return EditMask.Length > 0 && char.ToUpperInvariant(EditMask[0]) == 'P' && EditMask.Skip(1).All(char.IsDigit); } }

        // The number of decimals a numeric mask lets the user type.
        public int NumericDecimals
        {
            get
            {
                string m = EditMask.Trim();
                if (m.Length == 0) return 2;
                char k = char.ToUpperInvariant(m[0]);
                if ("NFCP".IndexOf(k) >= 0 && m.Skip(1).All(char.IsDigit))
                    return m.Length > 1 ? int.Parse(m.Substring(1)) : k == 'C' ? Cult.NumberFormat.CurrencyDecimalDigits : Cult.NumberFormat.NumberDecimalDigits;
                if ((k == 'D' || k == 'G') && m.Skip(1).All(char.IsDigit)) return k == 'G' ? 28 : 0;
                int dot = m.IndexOf('.');
                return dot < 0 ? 0 : m.Substring(dot + 1).Count(c => c == '0' || c == '#');
            }
        }

        public bool IsActive { get { return MaskType != MaskType.None && !string.IsNullOrEmpty(EditMask) || MaskType == MaskType.Numeric || MaskType == MaskType.DateTime; } }

        // Text of a value as the mask writes it.
        public string Format(object value)
        {
            if (value == null || value is DBNull) return "";
            try
            {
                switch (MaskType)
                {
                    case MaskType.Numeric:
                        decimal d = Convert.ToDecimal(value, Cult);
                        return string.IsNullOrEmpty(EditMask) ? d.ToString(Cult) : d.ToString(EditMask, Cult);
                    case MaskType.DateTime: case MaskType.DateTimeAdvancingCaret: case MaskType.DateOnly: case MaskType.TimeOnly:
                        if (value is TimeSpan ts) value = DateTime.Today.Add(ts);
                        DateTime t = Convert.ToDateTime(value, Cult);
                        return string.IsNullOrEmpty(EditMask) ? t.ToString(Cult) : t.ToString(EditMask, Cult);
                }
            }
            catch (FormatException) { }
            catch (InvalidCastException) { }
            catch (OverflowException) { }
            return Convert.ToString(value, Cult);
        }

        // Whether a key may go into the text; numbers take digits, one separator and a leading sign.
        public bool AcceptsChar(char c, string textAfter)
        {
            if (char.IsControl(c)) return true;
            switch (MaskType)
            {
                case MaskType.Numeric:
                    var nf = Cult.NumberFormat;
                    if (char.IsDigit(c))
                    {
                        int sep = textAfter.IndexOf(nf.NumberDecimalSeparator, StringComparison.Ordinal);
                        return sep < 0 || textAfter.Length - sep - nf.NumberDecimalSeparator.Length <= Math.Max(NumericDecimals, 0);
                    }
                    if (c.ToString() == nf.NumberDecimalSeparator || c == '.' || c == ',')
                        return NumericDecimals > 0 && textAfter.Count(x => x.ToString() == nf.NumberDecimalSeparator || x == '.' || x == ',') <= 1;
                    if (c == '-') return textAfter.Count(x => x == '-') <= 1;
                    return c.ToString() == nf.NumberGroupSeparator;
                case MaskType.DateTime: case MaskType.DateTimeAdvancingCaret: case MaskType.DateOnly: case MaskType.TimeOnly:
                    if (char.IsDigit(c)) return true;
                    if (char.IsLetter(c)) return EditMask.Contains("MMM") || EditMask.Contains("t") || EditMask.Length <= 1;
                    return true;
                // RegEx, Regular and Simple masks take every key here and are checked only when
                // the text is parsed, whereas DevExpress refuses a typed key that does not fit the
                // mask at the caret.
                default:
                    return true;
            }
        }

        // The value of a text, or false when the text does not fit the mask. Empty text gives null.
        public bool TryParse(string text, out object value)
        {
            value = null;
            text = text ?? "";
            if (MaskType != MaskType.Simple && text.Trim().Length == 0) return true;
            switch (MaskType)
            {
                case MaskType.Numeric:
                    var nf = Cult.NumberFormat;
                    string s = text.Replace(nf.CurrencySymbol, "").Replace(nf.PercentSymbol, "").Replace(nf.NumberGroupSeparator, "").Replace(" ", "").Replace("\u00A0", "");
                    if (nf.NumberDecimalSeparator != "." && !s.Contains(nf.NumberDecimalSeparator)) s = s.Replace(".", nf.NumberDecimalSeparator);
                    if (nf.NumberDecimalSeparator != "," && !s.Contains(nf.NumberDecimalSeparator)) s = s.Replace(",", nf.NumberDecimalSeparator);
                    if (!decimal.TryParse(s, NumberStyles.Number, Cult, out decimal d)) return false;
                    value = IsPercent ? d / 100m : d;
                    return true;
                case MaskType.DateTime: case MaskType.DateTimeAdvancingCaret: case MaskType.DateOnly: case MaskType.TimeOnly:
                    DateTime t;
                    if (EditMask.Length > 1 && DateTime.TryParseExact(text.Trim(), EditMask, Cult, DateTimeStyles.AllowWhiteSpaces, out t)) { value = t; return true; }
                    if (DateTime.TryParse(text, Cult, DateTimeStyles.AllowWhiteSpaces, out t)) { value = t; return true; }
                    return false;
                case MaskType.RegEx: case MaskType.Regular:
                    try { if (!Regex.IsMatch(text, "^(?:" + EditMask + ")$")) return false; }
                    catch (ArgumentException) { }
                    value = text;
                    return true;
                case MaskType.Simple:
                    if (string.IsNullOrEmpty(EditMask)) { value = text; return true; }
                    var p = new MaskedTextProvider(EditMask, Cult) { PromptChar = PlaceHolder };
                    if (text.Length > 0 && !p.Set(text) && !p.Set(text.Replace(PlaceHolder.ToString(), ""))) return false;
                    if (!IgnoreMaskBlank && !p.MaskCompleted) return false;
                    value = p.AssignedEditPositionCount == 0 ? null : p.ToString(false, SaveLiteral);
                    return true;
                default:
                    value = text;
                    return true;
            }
        }
    }

    // Settings given by name (the newer form of the mask settings); known names set the mask.
    public class MaskSettings
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        readonly MaskProperties mask;
        public MaskSettings(MaskProperties mask) { this.mask = mask; }

        public void Set(string name, object value)
        {
            values[name ?? ""] = value;
            if (string.Equals(name, "mask", StringComparison.OrdinalIgnoreCase)) mask.EditMask = Convert.ToString(value);
            else if (string.Equals(name, "MaskManagerType", StringComparison.OrdinalIgnoreCase) || string.Equals(name, "MaskType", StringComparison.OrdinalIgnoreCase))
            {
                string kind = value is Type t ? t.Name : Convert.ToString(value);
                if (kind.StartsWith("Numeric")) mask.MaskType = MaskType.Numeric;
                else if (kind.StartsWith("DateTime")) mask.MaskType = MaskType.DateTime;
                else if (kind.StartsWith("RegEx") || kind.StartsWith("RegExp")) mask.MaskType = MaskType.RegEx;
                else if (kind.StartsWith("Simple")) mask.MaskType = MaskType.Simple;
            }
        }

        public object Get(string name) { return values.TryGetValue(name ?? "", out var v) ? v : null; }
        public T Get<T>(string name) { var v = Get(name); return v is T t ? t : default(T); }
    }
}
