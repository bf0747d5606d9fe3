/*
 * Supplies the request name CreditCardCharge to the shared credit card base, whose constructor
 * builds every field; this class adds no state of its own.
 */
using System;

namespace QbXml.Transactions
{
		internal sealed class CreditCardCharge : CreditCardTransactionBase
		{
		  #region private methods
			internal override string ObjectName()
			{
				return "CreditCardCharge";
			}

		  #endregion
		  #region construction/destruction
			public CreditCardCharge(System.Object passedQBRoot, System.Object passedQBSessionMgr) :
				base(passedQBSessionMgr)
			{
			}
		  #endregion
		}
}
