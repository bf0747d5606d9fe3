/*
 * Supplies the request name CreditCardCredit to the shared credit card base, whose constructor
 * builds every field; this class adds no state of its own.
 */
using System;

namespace QbXml.Transactions
{
		internal sealed class CreditCardCredit : CreditCardTransactionBase
		{
		  #region private methods
			internal override string ObjectName()
			{
				return "CreditCardCredit";
			}

		  #endregion
		  #region construction/destruction
			public CreditCardCredit(System.Object passedQBRoot, System.Object passedQBSessionMgr) :
				base(passedQBSessionMgr)
			{
			}
		  #endregion
		}
}
