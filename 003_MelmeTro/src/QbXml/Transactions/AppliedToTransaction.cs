/*
 * Models one AppliedToTxn line and serialises it to XML. OnInitialized builds eleven fields and
 * registers them in Fields. The setters parse amounts or store text into those fields, and the
 * getters pass through each field's own result. ToXml uses RequestedLevel to choose between
 * value-style and plain tags and to decide how the payment amount is written, and it enforces the
 * required transaction id and the paired credit fields.
 */
using System;

namespace QbXml.Transactions
{
	internal sealed class AppliedToTransaction : AddModField, System.ICloneable
	{ 
		private TextField txnId;		// TxnID
		private TextField txnType;		// TxnType
		private TextField refNumber;		// RefNumber
		private TextField creditTxnId;		// CreditTxnID
		private DollarAmount balanceRemaining;		// BalanceRemaining
		private DollarAmount amount;		// Amount
		private DollarAmount discountAmount;		// DiscountAmount
		private DollarAmount creditAppliedAmount;		// CreditMemoAppliedAmount
		private DollarAmount paymentAmount;		// PaymentAmount
		private DateField txnDate;		// TxnDate
		private ListReferenceField discountAccountRef;		// DiscountAccount

		public AppliedToTransaction() {
            Initialize("AppliedToTxn", 0, 1, 2);
        }

		public AppliedToTransaction(string value) {
			Initialize("AppliedToTxn", 0, 1, 2);
			SetValue(value);
		}

		public object Clone()
		{
			return MemberwiseClone();
		}

		/// <summary>
		/// Get the response version of the field name for this element, if any.
		/// </summary>
		public override string GetTypeName()
		{
			return "AppliedToTxnRet";
		}

		protected internal override void OnInitialized() {
			txnId = new TextField(null, "", "Id", "TxnID", 0, 0, 2);
			paymentAmount = new DollarAmount(null, "", "PaymentAmount", "PaymentAmount", 1, 1, 2);
			creditTxnId = new TextField(null, "", "CreditMemoId", "CreditTxnID", 1, 1, 2);

			// The two name arguments differ here (CreditMemoAppliedAmount and AppliedAmount),
			// unlike most fields in this method.
			creditAppliedAmount = new DollarAmount(null, "", "CreditMemoAppliedAmount", "AppliedAmount", 1, 1, 2);
			discountAmount = new DollarAmount(null, "", "DiscountAmount", "DiscountAmount", 1, 1, 0);
			discountAccountRef = new ListReferenceField(null, "", "DiscountAccount", "DiscountAccountRef", 1, 1, 0);

			// The five fields from here on are registered in Fields, but ToXml never writes them;
			// amount is only read as a fallback for the payment amount.
			txnType = new TextField(null, "", "TransactionType", "TxnType", 2, 2, 0);
			txnDate = new DateField(null, "", "TransactionDate", "TxnDate", 2, 2, 0);
			refNumber = new TextField(null, "", "RefNumber", "RefNumber", 2, 2, 0);
			balanceRemaining = new DollarAmount(null, "", "BalanceRemaining", "BalanceRemaining", 2, 2, 0);
			amount = new DollarAmount(null, "", "Amount", "Amount", 2, 2, 0);

			FieldCount = 0;
			Fields=new DataField[11];
			Fields[FieldCount++]=txnId;
			Fields[FieldCount++]=paymentAmount;
			Fields[FieldCount++]=creditTxnId;
			Fields[FieldCount++]=creditAppliedAmount;
			Fields[FieldCount++]=discountAmount;
			Fields[FieldCount++]=discountAccountRef;
			Fields[FieldCount++]=txnType;
			Fields[FieldCount++]=txnDate;
			Fields[FieldCount++]=refNumber;
			Fields[FieldCount++]=balanceRemaining;
			Fields[FieldCount++]=amount;
		}

		internal override string ToXml()
		{
			MessageBuilder builder = new MessageBuilder();
			
			// Level 1 uses the value-style open tag, and the close at the end makes the same test,
			// so the two tags stay matched.
			if (RequestedLevel == 1)
			{
				builder.Append(OpenTagForValue());
			}
			else
			{
				builder.Append(OpenTag());
			}
			
			if (!txnId.HoldsValue()) 
			{
				// This is checked after the open tag is appended, so the local builder is simply
				// dropped when it throws.
				throw new QbStatusException(201,"You must set a RefId for each AppliedTo line.");
			}
			builder.Append(txnId.ToXml());
        			
			// Example: at level 1, with paymentAmount empty and amount set, a PaymentAmount
			// element is built from amount's ToXmlValue text. If amount is empty too, no payment
			// element is written. At any other level, or when paymentAmount holds a value, the
			// output comes from BuildAt.
			if (RequestedLevel == 1 && !paymentAmount.HoldsValue()) 
			{	
				if (amount.HoldsValue())
				{
					builder.Append("<PaymentAmount>"+amount.ToXmlValue()+"</PaymentAmount>");
				}
			} 
			else
				builder.Append(paymentAmount.BuildAt(RequestedLevel));
   			
			// Credit id and credit amount are all or nothing: one without the other throws 201,
			// and both together are wrapped in SetCredit.
			if (creditTxnId.HoldsValue() || creditAppliedAmount.HoldsValue()) 
			{
				if (!creditTxnId.HoldsValue() || !creditAppliedAmount.HoldsValue())
				{
					throw new QbStatusException(201, "CreditMemoId and CreditMemoAppliedAmount must either both be present, or neither be present in an AppliedTo line.");
				} 
				else
				{
					builder.Append("<SetCredit>");
					builder.Append(creditTxnId.ToXml());
					builder.Append(creditAppliedAmount.ToXml());
					builder.Append("</SetCredit>");
				}
			}

			// The discount amount and account are written through BuildAt with the current level.
			builder.Append(discountAmount.BuildAt(RequestedLevel));
			builder.Append(discountAccountRef.BuildAt(RequestedLevel));

			if (RequestedLevel == 1)
			{
                builder.Append(CloseTagForValue());
			}
			else
			{
				builder.Append(CloseTag());
			}

			return builder.e();
		}

		public string OwnerHasName()
		{
			return amount.OwnerLacksValue();
		}

		public string OwnerHasKey()
		{
			return balanceRemaining.OwnerLacksValue();
		}

		public string OwnerLacksValue()
		{
			return creditAppliedAmount.OwnerLacksValue();
		}

		public string GetOrdinal()
		{
			return creditTxnId.OwnerLacksValue();
		}

		public string MarkModified()
		{
			return discountAccountRef.OwnerLacksValue();
		}

		/// <summary>
		/// MarkModified returns discountAccountRef's OwnerLacksValue, while this method returns its
		/// GetOrdinal.
		/// </summary>
		public string IsModified()
		{
			return discountAccountRef.GetOrdinal();
		}

		public string MarkForced()
		{
			return discountAmount.OwnerLacksValue();
		}

		public string IsForced()
		{
			return paymentAmount.OwnerLacksValue();
		}

		public string GetPresence()
		{
			return txnId.OwnerLacksValue();
		}

		public string GetFieldName()
		{
			return refNumber.OwnerLacksValue();
		}

		public string GetTransactionType()
		{
			return txnType.OwnerLacksValue();
		}

		public string GetTransactionDate()
		{
			return txnDate.OwnerLacksValue();
		}

        public void SetTypeName(string value)
        {
            creditAppliedAmount.ParseAmount(value);
        }

        public void SetModTag(string value)
        {
            creditTxnId.SetValue2(value);
        }
        
        public void SetEntityTypeName(string value)
        {
			discountAccountRef.SetXmlTag(value);
        }
 
        public void SetValueText(string value)
        {
			discountAccountRef.SetFullName(value);
        }

        public void SetOtherText(string value)
        {
			discountAmount.ParseAmount(value);
        }

        public void SetPaymentAmount(string value)
        {
			paymentAmount.ParseAmount(value);
        }

		/// <summary>
		/// This stores into txnId, the one field ToXml requires.
		/// </summary>
		public void SetRequiredVersion(string value)
        {
			txnId.SetValue2(value);
        }
	}
}
