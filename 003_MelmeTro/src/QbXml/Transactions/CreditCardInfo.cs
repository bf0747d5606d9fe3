/*
 * Groups six child fields of a credit card into one optional aggregate named CreditCardInfo: card
 * number, expiration month and year, name on card, address and postal code. OnInitialized creates
 * the children, puts them in Fields in that order, and marks the aggregate as needing version 3.0
 * and offline only. Each getter returns one child's OwnerLacksValue result. The setters write a
 * child through SetValueAndMark for text fields or AssignValue for the two integer fields, so
 * callers read and write through these methods rather than through Fields.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed partial class CreditCardInfo : OptionalField, System.ICloneable
    {
        // Properties
        private TextField creditCardNumber;
        private IntField expirationMonth;
        private IntField expirationYear;
        private TextField nameOnCard;
        private TextField address;
        private TextField postalCode;

        // Constructor
        public CreditCardInfo()
        {
            this.Initialize("CreditCardInfo", 1, 1, 2);
        }

        // Methods
        public object Clone()
        {
            // MemberwiseClone is shallow: the copy shares the same child field objects and Fields
            // array, so a value set on the clone also shows on the original.
            object result = MemberwiseClone();
            return result;
        }

        protected internal override void OnInitialized()
        {
            this.creditCardNumber = new TextField(null, "", "CreditCardNumber", "CreditCardNumber", 1, 1, 2);
            this.expirationMonth = new IntField(null, 0, "ExpirationMonth", "ExpirationMonth", 1, 1, 2);
            this.expirationYear = new IntField(null, 0, "ExpirationYear", "ExpirationYear", 1, 1, 2);
            this.nameOnCard = new TextField(null, "", "NameOnCard", "NameOnCard", 1, 1, 2);
            this.address = new TextField(null, "", "CreditCardAddress", "CreditCardAddress", 1, 1, 2);
            this.postalCode = new TextField(null, "", "CreditCardPostalCode", "CreditCardPostalCode", 1, 1, 2);
            // Fields and FieldCount must agree, and the index each child gets here is its slot in
            // the aggregate.
            this.Fields = new DataField[6];
            this.FieldCount = 6;
            this.Fields[0] = this.creditCardNumber;
            this.Fields[1] = this.expirationMonth;
            this.Fields[2] = this.expirationYear;
            this.Fields[3] = this.nameOnCard;
            this.Fields[4] = this.address;
            this.Fields[5] = this.postalCode;
            this.SetRequiredVersion("3.0");
            base.MarkOfflineOnly();
        }

        public string OwnerLacksValue()
        {
            string result = this.address.OwnerLacksValue();
            return result;
        }

        public int GetOrdinal()
        {
            int result = this.expirationMonth.OwnerLacksValue();
            return result;
        }

        public int MarkModified()
        {
            int result = this.expirationYear.OwnerLacksValue();
            return result;
        }

        public string IsModified()
        {
            string result = this.nameOnCard.OwnerLacksValue();
            return result;
        }

        public string MarkForced()
        {
            string result = this.creditCardNumber.OwnerLacksValue();
            return result;
        }

        public string IsForced()
        {
            string result = this.postalCode.OwnerLacksValue();
            return result;
        }

        public void SetAddress(string value)
        {
            this.address.SetValueAndMark(value);
        }

        /// <summary>
        /// BuildAt writes the expiration month and GetOrdinal reads it back; MarkModified reads the
        /// expiration year.
        /// </summary>
        public void BuildAt(int value)
        {
            this.expirationMonth.AssignValue(value);
        }

        public void SetExpirationYear(int value)
        {
            this.expirationYear.AssignValue(value);
        }

        public void SetNameOnCard(string value)
        {
            this.nameOnCard.SetValueAndMark(value);
        }

        /// <summary>
        /// SetXmlTag writes the card number, which MarkForced reads back.
        /// </summary>
        public void SetXmlTag(string value)
        {
            this.creditCardNumber.SetValueAndMark(value);
        }

        public void SetPostalCode(string value)
        {
            this.postalCode.SetValueAndMark(value);
        }
    }
}
