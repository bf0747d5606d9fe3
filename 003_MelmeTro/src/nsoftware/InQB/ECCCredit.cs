/*
 * Wraps one embedded QbXml.Transactions.CreditCardCredit object behind a flat API. The API has
 * scalar get/set methods, two indexed collections called entries and records, action methods such
 * as Authorize and Commit, and event callbacks. The constructor builds the embedded object with
 * this class as both its event listener and its component host. It then primes several settings
 * with empty strings, using the same calls that the public setters make. Every setter, action and
 * translation call catches QbException and rethrows it as InQBException. Getters and collection
 * edits do not wrap errors. Callbacks from the embedded object arrive at the virtual On* methods,
 * which forward them to an optional IECCCreditEvents sink.
 */
#region Using directives

using System;

#endregion

namespace nsoftware.InQB {
#region Public Class

  /// <summary>
  /// Implements IEventListener and IComponentHost so that this object can be handed to the embedded
  /// CreditCardCredit as its own listener and host. The embedded object can then call back into the
  /// On* methods below.
  /// </summary>
  public class ECCCredit : 
    QbXml.Transactions.IEventListener           ,
    QbXml.Transactions.IComponentHost           ,
    QbXml.Transactions.IChargeSettings            
    ,
    IDisposable

  {
	/// <summary>
	/// The one object behind every member of this class. Members often reach it through casts to
	/// TransactionWithLines, QbConnection, TransactionLineBase, QbXmlRequestBase or Constants, and
	/// the same method name can return different things on different views. It is set to null by
	/// Dispose, after which every other member throws NullReferenceException.
	/// </summary>
	private QbXml.Transactions.CreditCardCredit instance = null;

	/// <summary>
	/// Optional receiver for forwarded events; it stays null when the parameterless constructor is
	/// used, and events are then dropped.
	/// </summary>
	private IECCCreditEvents mECCCreditEventSink = null;

    ///  <summary>
    ///  Creates a new <code>ECCCredit</code> instance with default settings.
    ///  </summary>
    public ECCCredit() : this(null) { }

    ///  <summary>
    ///   This constructor allows an explicit event listener to be passed in.
    ///  </summary>
    ///  <param name="val">An object implementing the explicit event interface for this component.</param>
    public ECCCredit(IECCCreditEvents val) {
		// The sink is stored before the embedded object is created, so a callback raised while
		// that object is being built already finds it.
		mECCCreditEventSink = val;
		// create the embedded instance
		try {
			// Passes this twice, once as the event listener and once as the component host.
			this.instance = new QbXml.Transactions.CreditCardCredit(this, this);
			// Each call below matches a public setter, applied with an empty string.
			// NotifyStatusText is SetPrimaryName and BuildGetXml is SetSecondaryName. The
			// TransactionWithLines SetMessageSetId is SetCardNumber, and the plain SetMessageSetId
			// is SetCardHolder. SetConnectionString is SetCardExpiry, and the QbConnection
			// SetConnectionString is SetCardVerification. The TransactionWithLines BuildGetXml is
			// SetCardAlias, and its SetConnectionString is SetCardDigest.
			this.instance.NotifyStatusText("");
			instance.BuildGetXml("");
			((QbXml.Transactions.TransactionWithLines) instance).SetMessageSetId("");
			instance.SetMessageSetId("");
			instance.SetConnectionString("");
			((QbXml.Transactions.QbConnection) instance).SetConnectionString("");
			// No public member changes the request mode, so within this class it stays at 0 for
			// the object's whole life.
			instance.SetRequestMode(0);
			((QbXml.Transactions.TransactionWithLines) instance).BuildGetXml("");
			((QbXml.Transactions.TransactionWithLines) instance).SetConnectionString("");
		} catch(QbXml.Transactions.QbException err) {
		}
    }

    /// <summary>
    /// A second call does nothing, because the null check skips the already released instance.
    /// </summary>
    public void Dispose(){
		if (instance != null) {
			instance.Dispose();
			instance = null;
		}
    }

    /// <summary>
    /// Reads through GetXChildCount, while SetPrimaryName writes through NotifyStatusText.
    /// </summary>
    public string GetPrimaryName() {
	return instance.GetXChildCount();
    }

    /// <summary>
    /// Only QbException is converted to InQBException here; any other exception passes through
    /// unchanged.
    /// </summary>
    public void  SetPrimaryName(string val) {
	try {
		instance.NotifyStatusText(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Reads through GetXPathText, while SetSecondaryName writes through BuildGetXml.
    /// </summary>
    public string GetSecondaryName() {
	return instance.GetXPathText();
    }

    public void  SetSecondaryName(string val) {
	try {
		instance.BuildGetXml(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Read-only; no setter in this class calls GetXElement's counterpart.
    /// </summary>
    public string GetTertiaryName() {
	return instance.GetXElement();
    }

    /// <summary>
    /// The entries collection is fetched anew on every call by viewing the instance as
    /// TransactionLineBase and calling IsIncludeLinkedTxns. On the CreditCardCredit and
    /// TransactionWithLines views, the same method name returns a string instead (see GetCardExpiry
    /// and GetCardMask). The index goes straight to the collection without a bounds check of its
    /// own.
    /// </summary>
    public void RemoveEntryAt(int index) {
		((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns().RemoveAt(index);
    }

    /// <summary>
    /// Removes every entry. Any index held by a caller becomes invalid until AddEntry is called
    /// again.
    /// </summary>
    public void ClearEntries() {
		((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns().Clear();
    }
    
    /// <summary>
    /// Appends a blank ExpenseLine at the end, so its index is the old count. For example, with 2
    /// entries AddEntry creates index 2 and GetEntryCount then returns 3.
    /// </summary>
    public void AddEntry() {
		((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns().Add(new QbXml.Transactions.ExpenseLine());
    }

    public int GetEntryCount() {
		return ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns().Count;
    }

    /// <summary>
    /// Every entry accessor casts the element to ExpenseLine. Elements created by AddEntry satisfy
    /// that cast.
    /// </summary>
    public string GetEntryValue(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).OwnerHasKey();
    }

    /// <summary>
    /// Errors from the indexer or the cast are not QbException, so they escape unwrapped; only the
    /// inner SetTypeName failure becomes InQBException.
    /// </summary>
    public void SetEntryValue(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetTypeName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryCode(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).OwnerLacksValue();
    }

    public void SetEntryCode(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetModTag(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryLabel(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).GetOrdinal();
    }

    public void SetEntryLabel(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetEntityTypeName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    /// <summary>
    /// The only int-valued entry property: reads GetFieldName and writes through BuildAt.
    /// </summary>
    public int GetEntryLength(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).GetFieldName();
    }

    public void SetEntryLength(int index, int val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).BuildAt(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryFormat(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).IsForced();
    }

    public void SetEntryFormat(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetRequiredVersion(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryPrefix(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).GetPresence();
    }

    public void SetEntryPrefix(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetExtraTag(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntrySuffix(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).IsModified();
    }

    public void SetEntrySuffix(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetOtherText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryNote(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).MarkForced();
    }

    public void SetEntryNote(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetCustomerName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    /// <summary>
    /// Calls OwnerLacksValue through the AddModField view of the ExpenseLine, whereas GetEntryCode
    /// calls it directly on the ExpenseLine view.
    /// </summary>
    public string GetEntryTag(int index) {
		return ((QbXml.Transactions.AddModField)((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index])).OwnerLacksValue();
    }

    /// <summary>
    /// Writes with SetValueText through the AddModField view; SetEntryTitle uses the same method
    /// name on the ExpenseLine view.
    /// </summary>
    public void SetEntryTag(int index, string val) {
		try {
			((QbXml.Transactions.AddModField)((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index])).SetValueText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryTitle(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).MarkModified();
    }

    public void SetEntryTitle(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetValueText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    public string GetEntryOwner(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).GetSalesTaxCode();
    }

    public void SetEntryOwner(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetTagPath(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    /// <summary>
    /// Despite the Record prefix, this pair works on the entries collection of ExpenseLine items,
    /// not on GetLineItems.
    /// </summary>
    public string GetRecordValue(int index) {
		return ((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).GetTaxCodeName();
    }

    public void SetRecordValue(int index, string val) {
		try {
			((QbXml.Transactions.ExpenseLine) ((QbXml.Transactions.TransactionLineBase) instance).IsIncludeLinkedTxns()[index]).SetSalesTaxCodeId(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    /// <summary>
    /// The records collection comes from GetLineItems on the instance itself, with no cast. As with
    /// entries, the index is not checked here.
    /// </summary>
    public void RemoveRecordAt(int index) {
		instance.GetLineItems().RemoveAt(index);
    }
    public void ClearRecords() {
		instance.GetLineItems().Clear();
    }
    /// <summary>
    /// Appends a blank StandardLineItem. Record accessors cast elements to StandardLineItem, which
    /// items added here satisfy.
    /// </summary>
    public void AddRecord() {
		instance.GetLineItems().Add(new QbXml.Transactions.StandardLineItem());
    }
    public int GetRecordCount() {
		return instance.GetLineItems().Count;
    }
    /// <summary>
    /// Goes through the AddModField view, while GetRecordHolder calls the same OwnerLacksValue
    /// directly on StandardLineItem.
    /// </summary>
    public string GetRecordTag(int index) {
		return ((QbXml.Transactions.AddModField)((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index])).OwnerLacksValue();
    }
    public void SetRecordTag(int index, string val) {
		try {
			((QbXml.Transactions.AddModField)((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index])).SetValueText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    /// <summary>
    /// Reads GetOwner through the OptionalField view. GetRecordAmount calls GetOwner on the
    /// StandardLineItem view instead.
    /// </summary>
    public string GetRecordKey(int index) {
		return ((QbXml.Transactions.OptionalField)((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index])).GetOwner();
    }
    /// <summary>
    /// Stores the value by calling GetFieldValue with it through the OptionalField view.
    /// SetRecordAmount makes the same call on the StandardLineItem view.
    /// </summary>
    public void SetRecordKey(int index, string val) {
		try {
			((QbXml.Transactions.OptionalField)((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index])).GetFieldValue(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordAmount(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetOwner();
    }
    public void SetRecordAmount(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetFieldValue(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordDate(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).OwnerHasId();
    }
    public void SetRecordDate(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetTypeName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordTime(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).OwnerHasName();
    }
    public void SetRecordTime(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetModTag(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordNumber(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).OwnerHasKey();
    }
    public void SetRecordNumber(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetEntityTypeName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    /// <summary>
    /// Same OwnerLacksValue and SetValueText calls as the tag pair, but without the AddModField
    /// cast.
    /// </summary>
    public string GetRecordHolder(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).OwnerLacksValue();
    }
    public void SetRecordHolder(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetValueText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordCode(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetCost();
    }
    public void SetRecordCode(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetCost(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordMemo(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).IsModified();
    }
    public void SetRecordMemo(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetRequiredVersion(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordStatus(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetCustomerName();
    }
    public void SetRecordStatus(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetCustomerRef(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordReference(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetCustomerRef();
    }
    public void SetRecordReference(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetCustomerName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordDescription(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetOrdinal();
    }
    public void SetRecordDescription(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetOtherText(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordCurrency(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).MarkModified();
    }
    public void SetRecordCurrency(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetClassName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordChannel(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).MarkForced();
    }
    public void SetRecordChannel(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetExtraTag(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordSource(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).IsForced();
    }
    public void SetRecordSource(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetTagPath(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    /// <summary>
    /// The only int-valued record property: reads and writes the billable status.
    /// </summary>
    public int GetRecordQuantity(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetBillableStatus();
    }
    public void SetRecordQuantity(int index, int val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetBillableStatus(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordCategory(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetPresence();
    }
    public void SetRecordCategory(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetOverrideAccountRef(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordRegion(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetFieldName();
    }
    public void SetRecordRegion(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetOverrideAccountName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordVendor(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetItemGroupRef();
    }
    public void SetRecordVendor(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetItemGroupName(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }
    public string GetRecordProduct(int index) {
		return ((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).GetItemGroupName();
    }
    public void SetRecordProduct(int index, string val) {
		try {
			((QbXml.Transactions.StandardLineItem) instance.GetLineItems()[index]).SetItemGroupRef(val);
		} catch(QbXml.Transactions.QbException err) {
			throw new InQBException(err);
		}
    }

    /// <summary>
    /// Card properties mostly go through the TransactionWithLines view, so the same method name can
    /// mean a different member than on the plain instance. For example, GetCardNumber reads
    /// GetXPathText on that view, while GetSecondaryName calls GetXPathText on the plain instance.
    /// </summary>
    public string GetCardNumber() {
	return ((QbXml.Transactions.TransactionWithLines) instance).GetXPathText();
    }

    public void  SetCardNumber(string val) {
	try {
		((QbXml.Transactions.TransactionWithLines) instance).SetMessageSetId(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    public string GetCardHolder() {
	return instance.QueryDataExt();
    }

    public void  SetCardHolder(string val) {
	try {
		instance.SetMessageSetId(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Here IsIncludeLinkedTxns returns a string, unlike the TransactionLineBase view used for
    /// entries.
    /// </summary>
    public string GetCardExpiry() {
	return instance.IsIncludeLinkedTxns();
    }

    public void  SetCardExpiry(string val) {
	try {
		instance.SetConnectionString(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Write-only: the QbConnection view's SetConnectionString has no matching getter in this
    /// class.
    /// </summary>
    public void  SetCardVerification(string val) {
	try {
		((QbXml.Transactions.QbConnection) instance).SetConnectionString(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    public string GetCardType() {
	return instance.GetMessageSetId();
    }

    public string GetCardIssuer() {
	return instance.GetConnectionMode();
    }

    /// <summary>
    /// Write-only: hands the value to ProcessXmlResponse on the instance.
    /// </summary>
    public void  SetCardAddress(string val) {
	try {
		instance.ProcessXmlResponse(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Read-only: reads GetQbxmlVersion through the QbConnection view. SetCardPostalCode calls
    /// SetQbxmlVersion on the plain instance.
    /// </summary>
    public string GetCardCountry() {
	return ((QbXml.Transactions.QbConnection) instance).GetQbxmlVersion();
    }

    public void  SetCardPostalCode(string val) {
	try {
		instance.SetQbxmlVersion(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    public string GetCardMask() {
	return ((QbXml.Transactions.TransactionWithLines) instance).IsIncludeLinkedTxns();
    }

    public string GetCardAlias() {
	return ((QbXml.Transactions.TransactionWithLines) instance).GetXChildCount();
    }

    public void  SetCardAlias(string val) {
	try {
		((QbXml.Transactions.TransactionWithLines) instance).BuildGetXml(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    public string GetCardDigest() {
	return ((QbXml.Transactions.TransactionWithLines) instance).QueryDataExt();
    }

    public void  SetCardDigest(string val) {
	try {
		((QbXml.Transactions.TransactionWithLines) instance).SetConnectionString(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Runs AddObject on the embedded instance; failures surface as InQBException.
    /// </summary>
    public void Authorize() {
	try {
		instance.AddObject();
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Runs CloseSession on the embedded instance.
    /// </summary>
    public void Capture() {
	try {
		instance.CloseSession();
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Returns the result of Config for the given value through the Constants view.
    /// </summary>
    public string TranslateCode(string val) {
	try {
		return ((QbXml.Transactions.Constants) instance).Config(val);
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Calls QueryDataExt through the QbXmlRequestBase view and discards any result; GetCardHolder
    /// and GetCardDigest call the same name on other views and return it.
    /// </summary>
    public void Refresh() {
	try {
		((QbXml.Transactions.QbXmlRequestBase) instance).QueryDataExt();
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Passes the value to SendGet, so setting this property triggers that call immediately.
    /// </summary>
    public void  SetCardNote(string val) {
	try {
		instance.SendGet(val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Runs EstablishSession on the embedded instance.
    /// </summary>
    public void Cancel() {
	try {
		instance.EstablishSession();
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Forwards the name and value together to SetCustomField.
    /// </summary>
    public void  SetCardPair(string name, string val) {
	try {
		instance.SetCustomField(name, val); 
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Runs ModifyObject on the embedded instance.
    /// </summary>
    public void Commit() {
	try {
		instance.ModifyObject();
	} catch(QbXml.Transactions.QbException err) {
		throw new InQBException(err);
	}
    }

    /// <summary>
    /// Callback from the embedded instance, forwarded to the sink's QBResponse. A subclass that
    /// overrides any On* method without calling the base version stops that event from reaching the
    /// sink.
    /// </summary>
    public virtual void OnEntryUpdated(int StatusCode, string Description) {
        if (mECCCreditEventSink != null) {
            mECCCreditEventSink.QBResponse(StatusCode, Description);
        }
    }

    /// <summary>
    /// The Accept array is passed on as is, so any element the sink writes is seen by the code that
    /// raised the event.
    /// </summary>
    public virtual void OnDataReceived(byte[] CertEncoded, string CertSubject, string CertIssuer, string Status, bool[] Accept) {
        if (mECCCreditEventSink != null) {
            mECCCreditEventSink.SSLServerAuthentication(CertEncoded, CertSubject, CertIssuer, Status, Accept);
        }
    }

    /// <summary>
    /// Forwarded to the sink's SSLStatus when a sink is present.
    /// </summary>
    public virtual void OnStatusMessage(string Message) {
        if (mECCCreditEventSink != null) {
            mECCCreditEventSink.SSLStatus(Message);
        }
    }

    /// <summary>
    /// Forwarded to the sink's StatusEvent when a sink is present.
    /// </summary>
    public virtual void OnErrorMessage(string StatusMessage) {
        if (mECCCreditEventSink != null) {
            mECCCreditEventSink.StatusEvent(StatusMessage);
        }
    }

    /// <summary>
    /// Forwarded to the sink's ProgressChanged with code and description unchanged.
    /// </summary>
    public virtual void OnProgressChanged(int Code, string Description) {
        if (mECCCreditEventSink != null) {
            mECCCreditEventSink.ProgressChanged(Code, Description);
        }
    }

  }

  #endregion
}
