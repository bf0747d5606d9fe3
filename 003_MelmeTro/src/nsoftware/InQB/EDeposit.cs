/*
 * Wraps one QbXml.Transactions.Deposit, held in _EDeposit, and exposes its values as plain Get/Set
 * methods that each forward to a single member of that object, often under a different name from
 * the member they call. Setters and action methods turn a QbException into an InQBException, while
 * getters and the line-list methods let exceptions pass through unchanged. Deposit lines live in
 * the list returned by EstablishSession, and the per-line methods index that list and cast the
 * entry to DepositLine. The On* methods relay notifications to an optional IEDepositEvents
 * listener, and Dispose releases the wrapped object.
 */
using System;
using QbXml.Transactions;
namespace nsoftware.InQB {
/// <summary>
/// Derives from DepositComponentBase and implements IComponentHost and IChargeSettings; the
/// constructor passes this instance as both arguments of the Deposit it wraps.
/// </summary>
public  class EDeposit : QbXml.Transactions.DepositComponentBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, System.IDisposable {
	/// <summary>
	/// Chains with a null listener, so the On* methods do nothing unless a subclass overrides them.
	/// </summary>
	public EDeposit() : this((IEDepositEvents)null) { }

	/// <summary>
	/// The only object the members work through; it is null after Dispose, and also if the Deposit
	/// constructor threw.
	/// </summary>
	private QbXml.Transactions.Deposit _EDeposit;
	/// <summary>
	/// Optional listener; each On* method checks it for null before relaying.
	/// </summary>
	private IEDepositEvents externalEvents;
	
	/// <summary>
	/// Applies empty-string and zero defaults in a fixed order. The catch swallows a QbException,
	/// so a failing step silently skips every later default and the constructor still returns
	/// normally.
	/// </summary>
	public EDeposit(IEDepositEvents events) {
		externalEvents = events;
		
		try {
			_EDeposit = new QbXml.Transactions.Deposit(this, this);
			
			this._EDeposit.SetCashBackAccountListId("");
			this._EDeposit.SendRequest("");
			this._EDeposit.SetCashBackAmount("");
			this._EDeposit.SetCashBackMemo("");
			this._EDeposit.NotifyStatusText("");
			this._EDeposit.BuildGetXml("");
			this._EDeposit.SetMessageSetId("");
			((QbXml.Transactions.QbConnection)this._EDeposit).SetConnectionString("");
			this._EDeposit.SetRequestMode(0);
			// Called directly on the Deposit, separately from the QbConnection-cast call just
			// above. SetAccountType uses this direct form, and SetRoutingNumber uses the cast
			// form.
			this._EDeposit.SetConnectionString("");
		} catch(QbXml.Transactions.QbException) { }
	}

	public void Dispose() {
		// Returning early on null makes a second Dispose a no-op; after the first, any other
		// member dereferences a null field and throws NullReferenceException.
		if (_EDeposit == null) return;
		_EDeposit.Dispose();
		_EDeposit = null;
	}

	/// <summary>
	/// Reads through GetCompanyFileName, which is not the member SetServerAddress writes
	/// (SetCashBackAccountListId), so a set followed by a get goes through two different Deposit
	/// members.
	/// </summary>
	public string GetServerAddress() {
		return _EDeposit.GetCompanyFileName();
	}

	public void SetServerAddress(string val) {
		try {
			// Only a QbException is converted; any other exception type reaches the caller as it
			// is.
			_EDeposit.SetCashBackAccountListId(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetUserName() {
		return _EDeposit.GetCashBackAccountName();
	}

	public void SetUserName(string val) {
		try {
			_EDeposit.SendRequest(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetPassword() {
		return _EDeposit.GetSupportedVersions();
	}

	public void SetPassword(string val) {
		try {
			_EDeposit.SetCashBackAmount(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Returns whatever ResetMessageSetId returns. There is no try block, so a QbException is not
	/// converted here.
	/// </summary>
	public string GetApiKey() {
		return _EDeposit.ResetMessageSetId();
	}

	public string GetClientId() {
		return _EDeposit.GetDllVersion();
	}

	public void SetApiKey(string val) {
		try {
			_EDeposit.SetCashBackMemo(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Fetches the list from EstablishSession on every call and passes the index straight to
	/// RemoveAt without checking it; whatever that call throws is not wrapped.
	/// </summary>
	public void RemoveItemAt(int idx) {
		_EDeposit.EstablishSession().RemoveAt(idx);
	}

	public void ClearItems() {
		_EDeposit.EstablishSession().Clear();
	}

	/// <summary>
	/// Appends a new, empty DepositLine. Its index is the count before the call: with 2 lines it
	/// becomes index 2.
	/// </summary>
	public void AddItem() {
		_EDeposit.EstablishSession().Add(new QbXml.Transactions.DepositLine());
	}

	public int GetItemCount() {
		return _EDeposit.EstablishSession().Count;
	}

	/// <summary>
	/// All per-line getters and setters index the EstablishSession list with a 0-based
	/// DepositLineItemIndex and cast the entry to DepositLine. A line must exist first, for example
	/// through AddItem.
	/// </summary>
	public string GetItemName(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).IsModified();
	}

	public void SetItemName(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetEntityTypeName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemCode(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).MarkForced();
	}

	public void SetItemCode(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetValueText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemLabel(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetAmount();
	}

	public void SetItemLabel(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetAmount(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemNote(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetPresence();
	}

	public void SetItemNote(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetCheckNumber(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemStatus(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetClassId();
	}

	public void SetItemStatus(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetTagPath(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemDate(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetClassName();
	}

	public void SetItemDate(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetClassName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemAmount(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetOrdinal();
	}

	public void SetItemAmount(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetTypeName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemType(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).MarkModified();
	}

	public void SetItemType(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetModTag(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Casts the DepositLine to AddModField before calling OwnerLacksValue. GetItemExtra calls the
	/// same name on the DepositLine without that cast.
	/// </summary>
	public string GetItemReference(int DepositLineItemIndex) {
		return ((QbXml.Transactions.AddModField)((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex])).OwnerLacksValue();
	}

	/// <summary>
	/// Calls SetValueText through the AddModField cast, while SetItemCode calls SetValueText on the
	/// DepositLine itself.
	/// </summary>
	public void SetItemReference(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.AddModField)((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex])).SetValueText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemOwner(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).IsForced();
	}

	public void SetItemOwner(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetOtherText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemCategory(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetPaymentTxnId();
	}

	public void SetItemCategory(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetPaymentTxnId(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemFlag(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetPaymentTxnLineId();
	}

	public void SetItemFlag(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetPaymentTxnLineId(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemSource(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetFieldName();
	}

	public void SetItemSource(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetRequiredVersion(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetItemTarget(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).GetPaymentMethodName();
	}

	public void SetItemTarget(int DepositLineItemIndex, string val) {
		try {
			((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).SetExtraTag(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Read-only; no setter pairs with this getter.
	/// </summary>
	public string GetItemExtra(int DepositLineItemIndex) {
		return ((QbXml.Transactions.DepositLine)_EDeposit.EstablishSession()[DepositLineItemIndex]).OwnerLacksValue();
	}

	public string GetMemo() {
		return _EDeposit.GetXText();
	}

	public void SetMemo(string val) {
		try {
			_EDeposit.NotifyStatusText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetBankCode() {
		return _EDeposit.GetXElement();
	}

	public void SetBankCode(string val) {
		try {
			_EDeposit.BuildGetXml(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetBranchCode() {
		return _EDeposit.QueryDataExt();
	}

	public void SetBranchCode(string val) {
		try {
			_EDeposit.SetMessageSetId(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls SetConnectionString through a QbConnection cast. GetRoutingNumber reads
	/// GetMessageSetId, not a connection-string getter.
	/// </summary>
	public void SetRoutingNumber(string val) {
		try {
			((QbXml.Transactions.QbConnection)_EDeposit).SetConnectionString(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetRoutingNumber() {
		return _EDeposit.GetMessageSetId();
	}

	public string GetTransitCode() {
		return _EDeposit.GetConnectionMode();
	}

	public void SetTransitCode(string val) {
		try {
			// Passes the value to ProcessXmlResponse, while GetTransitCode reads
			// GetConnectionMode.
			_EDeposit.ProcessXmlResponse(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public void SetCustomerName(string val) {
		try {
			_EDeposit.SetQbxmlVersion(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetCustomerName() {
		return _EDeposit.IsIncludeLinkedTxns();
	}

	public string GetAccountType() {
		return _EDeposit.GetXChildCount();
	}

	public string GetCompanyName() {
		return _EDeposit.GetXPathText();
	}

	public void SetAccountType(string val) {
		try {
			_EDeposit.SetConnectionString(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls AddObject on the wrapped Deposit.
	/// </summary>
	public void ResetDeposit() {
		try {
			_EDeposit.AddObject();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls CloseSession on the wrapped Deposit.
	/// </summary>
	public void ValidateDeposit() {
		try {
			_EDeposit.CloseSession();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls Config through a Constants cast and casts the result to string. A null result passes
	/// through as null, and a non-string result throws InvalidCastException, which the catch does
	/// not convert.
	/// </summary>
	public string TransformDeposit(string sValue) {
		try {
			return (string)(((QbXml.Transactions.Constants)_EDeposit).Config(sValue));
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls QueryDataExt through a QbXmlRequestBase cast and discards its result, whereas
	/// GetBranchCode returns QueryDataExt called directly.
	/// </summary>
	public void PollDeposit() {
		try {
			((QbXml.Transactions.QbXmlRequestBase)_EDeposit).QueryDataExt();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public void SetCountry(string val) {
		try {
			_EDeposit.SendGet(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls EstablishSession through a QbConnection cast and discards the result. The line-list
	/// methods call EstablishSession directly and use the list it returns.
	/// </summary>
	public void ReleaseDeposit() {
		try {
			((QbXml.Transactions.QbConnection)_EDeposit).EstablishSession();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Forwards both strings to SetCustomField in the order given.
	/// </summary>
	public void SetTransactionField(string literalValue, string depositlineitemLineRefListidValue) {
		try {
			_EDeposit.SetCustomField(literalValue, depositlineitemLineRefListidValue);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls ModifyObject on the wrapped Deposit.
	/// </summary>
	public void ProcessDeposit() {
		try {
			_EDeposit.ModifyObject();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Relays to the listener's Error method. With no listener it does nothing, and being virtual
	/// it can be overridden instead.
	/// </summary>
	public virtual void OnProgress(int EDepositOptionCode, string Description) {
		if (externalEvents != null) {
			externalEvents.Error(EDepositOptionCode, Description);
		}
	}
	/// <summary>
	/// Relays to SSLServerAuthentication. Done is passed as the same array instance, so anything
	/// the listener writes into it is visible to the caller.
	/// </summary>
	public virtual void OnDataReceived(byte[] Info, string FullFileName, string MIMEType, string LocalFile, bool[] Done) {
		if (externalEvents != null) {
			externalEvents.SSLServerAuthentication(Info, FullFileName, MIMEType, LocalFile, Done);
		}
	}
	/// <summary>
	/// Relays the text to the listener's SSLStatus method.
	/// </summary>
	public virtual void OnMessage(string QueryResult) {
		if (externalEvents != null) {
			externalEvents.SSLStatus(QueryResult);
		}
	}
	/// <summary>
	/// Relays the text to the listener's Status method.
	/// </summary>
	public virtual void OnWarning(string QueryResult) {
		if (externalEvents != null) {
			externalEvents.Status(QueryResult);
		}
	}
	/// <summary>
	/// Relays the code and description to the listener's Warning method.
	/// </summary>
	public virtual void OnItemChanged(int EDepositOptionCode, string Description) {
		if (externalEvents != null) {
			externalEvents.Warning(EDepositOptionCode, Description);
		}
	}
}
}
