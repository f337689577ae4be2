using System.Data;

namespace FenletorLib
{
    /// <summary>
    /// A data set for short-lived lists; its Recipients table holds the people a message goes to:
    /// whether to send (Send), Name, Mobile, and two values (Value1, Value2) for the message.
    /// </summary>
    public class dsTemp : DataSet
    {
        public dsTemp()
        {
            DataSetName = "dsTemp";
            var recipients = Tables.Add("Recipients");
            recipients.Columns.Add("Send", typeof(bool)).DefaultValue = false;
            foreach (var name in new[] { "Name", "Mobile", "Value1", "Value2" })
                recipients.Columns.Add(name, typeof(string));
        }

        public DataTable Recipients
        {
            get { return Tables["Recipients"]; }
        }
    }
}
