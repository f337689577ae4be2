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
    }
}
