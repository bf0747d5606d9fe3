/*
 * Returns the name part of one entry in a '+'-separated item list. Each entry holds two
 * '*'-separated fields, and the name is the second of them. The caller passes a 1-based index as
 * the only parameter. Format checks the attribute, the parameter count and the index, picks the
 * entry, splits it and returns field 1. Any bad input throws an RSBException.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.Formatters
{
    public class getitemname : RSBFormatter
    {
        public string Format(string[] aval, string[] param)
        {
            if (aval.Length > 1)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "This formatter accepts only single valued attributes.");
            }
            if (aval.Length < 1 || aval[0] == null)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "The attribute does not exist. This formatter cannot be called with non-existant attributes.");
            }
            if (param.Length != 1)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Formatter accepts only one parameter");
            }
            // For a non-numeric or out-of-range index, int.Parse throws a FormatException or
            // OverflowException before any bounds check runs.
            int ind = int.Parse(param[0]);

            string[] groupedData = StringHelper.SplitOrNull(aval[0], false, "+");
            // The index is 1-based. For a list of 3 entries only 1 to 3 pass, while 0, negative
            // numbers, 4 and a null split all throw.
            if (groupedData == null || groupedData.Length < ind || ind < 1)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Index was outside the bounds of the items attribute.");
            }
            // Converts the 1-based index to an array position, so index 1 reads groupedData[0].
            string inner = groupedData[ind - 1];
            //second split is our row
            string[] splitElem = StringHelper.SplitOrNull(inner, false, "*");
            // An entry without exactly two '*' fields is rejected. For the entry "2*Widget" the
            // name returned is "Widget".
            if (splitElem.Length != 2)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Format of item indexed is not valid.");
            }
            string itemName = splitElem[1];


            return itemName;
        }

        public string Info()
        {
            string info = "<rsb:info title='[rss:attr | getitemname(index)]' desc='Returns the name for the specified item index.'>" +
                                "<input name='index' desc='The index of the item whose name to retrieve.' required='true' />" +
                                "<output desc='The name of the item in the attribute.'/>" +
                          "</rsb:info>";
            return info;

        }
    }
}
