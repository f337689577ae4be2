using System;
using System.Globalization;

namespace FenletorLib
{
    /// <summary>
    /// A date in the Persian (solar hijri) calendar; a new one is today.
    /// </summary>
    public class PersianDate
    {
        private static readonly PersianCalendar calendar = new PersianCalendar();
        private readonly DateTime date;

        public PersianDate()
        {
            date = DateTime.Now;
        }

        public int Year
        {
            get { return calendar.GetYear(date); }
        }
    }
}
