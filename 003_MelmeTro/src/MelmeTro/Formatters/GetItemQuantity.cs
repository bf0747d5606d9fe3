/*
 * Returns the quantity part of one entry in a '+'-separated item list. The quantity is the first
 * of the entry's two '*'-separated fields, and the entry is chosen by a 1-based index parameter.
 * Validation and entry selection follow the same steps as the name formatter. The quantity is then
 * tested with IsInteger and IsDecimal. A value that neither accepts comes back as an empty string
 * rather than an error.
 */
using System;

using MelmeTro;
using QbXml.Transactions;

namespace MelmeTro.Formatters
{
    public class getitemquantity : RSBFormatter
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
            // A non-numeric or out-of-range index makes int.Parse throw before the bounds check.
            int ind = int.Parse(param[0]);

            string[] itemData = StringHelper.SplitOrNull(aval[0], false, "+");
            // Only indexes from 1 up to the number of entries pass. Anything else, or a null
            // split, throws.
            if (itemData == null || itemData.Length < ind || ind < 1)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Index was outside the bounds of the items attribute.");
            }
            string inner = itemData[ind - 1];
            //second split is our row
            string[] splitElem = StringHelper.SplitOrNull(inner, false, "*");
            if (splitElem.Length != 2)
            {
                throw new RSBException(StringHelper.GetTypeName(this), "Format of item indexed is not valid.");
            }

            string itemQuantity;
            // For "2*Widget" this returns "2", and for "abc*Widget" it returns "". The text
            // "3000000000" fails int.Parse but passes double.Parse, so it is still returned
            // unchanged.
            if (IsInteger(splitElem[0]) || IsDecimal(splitElem[0]))
            {
                itemQuantity = splitElem[0];
            }
            else
            {
                itemQuantity = "";
            }

            return itemQuantity;
        }

        /// <summary>
        /// Reports whether int.Parse accepts the text. Any exception, whether from null, overflow
        /// or a bad format, gives false.
        /// </summary>
        public bool IsInteger(String input)
        {
            try
            {
                int.Parse(input);
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        /// <summary>
        /// Same check using double.Parse, which follows the current culture's number format, so the
        /// accepted decimal separator depends on the machine's settings.
        /// </summary>
        public bool IsDecimal(String input)
        {
            try
            {
                double.Parse(input);
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

       

        public string Info()
        {
            string info = "<rsb:info title='[rss:attr | getitemquantity(index)]' desc='Returns the quantity for the specified item index.'>" +
                                "<input name='index' desc='The index of the item whose quantity to retrieve.' required='true' />" +
                                "<output desc='The quantity of the item in the attribute.'/>" +
                          "</rsb:info>";
            return info;

        }
    }
}
