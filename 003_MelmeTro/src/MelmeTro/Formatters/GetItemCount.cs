/*
 * Counts the '+'-separated entries in a single attribute value and returns that count as text for
 * use as a template formatter. Info returns the usage description for it.
 */
using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.Formatters
{
    public class getitemcount : RSBFormatter
    {
        public string Format(string[] aval, string[] param)
        {
            // Exactly one non-null value and no parameters are accepted. Each violation throws an
            // RSBException tagged with this formatter's type name.
            if (aval.Length > 1)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "This formatter accepts only single valued attributes.");
            }
            if (aval.Length < 1 || aval[0] == null)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "The attribute does not exist. This formatter cannot be called with non-existant attributes.");
            }
            if (param.Length > 0)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Formatter accepts no parameters.");
            }

            string[] rows = StringHelper.SplitOrNull(aval[0], false, "+");
            // A null result from SplitOrNull yields "0" instead of an exception.
            if (rows == null)
            {
                return "0";
            }

            return StringHelper.IntToString(rows.Length);
        }

        public string Info()
        {
            string info = "<rsb:info title='[rss:attr | getitemcount()]' desc='Returns the count of line items in a table entry for the parent object (such as Invoice line items).'>" +
                              "<output desc='The count of line items.'/>" +
                          "</rsb:info>";
            return info;

        }
    }
}
