using System.Text;
using System.Windows.Forms;

namespace AzimiLib
{
    public static class Language
    {
        public enum Keyboards { English, Farsi }

        private static Keyboards keyboard = Keyboards.English;

        /// <summary>
        /// The keyboard layout asked for. Setting it switches the input language to that layout
        /// where the machine has it installed; elsewhere the input language stays as it is.
        /// </summary>
        public static Keyboards Keyboard
        {
            get { return keyboard; }
            set
            {
                keyboard = value;
                string culture = value == Keyboards.Farsi ? "fa" : "en";
                foreach (InputLanguage layout in InputLanguage.InstalledInputLanguages)
                {
                    if (layout.Culture.TwoLetterISOLanguageName == culture)
                    {
                        InputLanguage.CurrentInputLanguage = layout;
                        return;
                    }
                }
            }
        }
    
        /// <summary>
        /// Persian (۰ to ۹) and Arabic-Indic (٠ to ٩) digits become 0 to 9; the rest stays as it is.
        /// </summary>
        public static string ReversNumFromStandardText(string text)
        {
            if (text == null)
                return null;
            var result = new StringBuilder(text.Length);
            foreach (char ch in text)
            {
                if (ch >= '\u06F0' && ch <= '\u06F9')
                    result.Append((char)('0' + ch - '\u06F0'));
                else if (ch >= '\u0660' && ch <= '\u0669')
                    result.Append((char)('0' + ch - '\u0660'));
                else
                    result.Append(ch);
            }
            return result.ToString();
        }
    }
}
