/*
 * Wraps one QbXml.Transactions.Employee, held in _EEmployee, in the same way the deposit wrapper
 * does: each Get/Set pair forwards to a member of the wrapped object, and the setter often targets
 * a differently named member from the getter. Setters and actions turn a QbException into an
 * InQBException, while getters and the list methods do not. The wrapper reaches three nested
 * parts. The Earnings list comes from GetEarnings, and the objects returned by GetSickHours and
 * GetVacationHours are driven through identical member sets by the Address and Reference groups.
 * On* methods relay to an optional IEEmployeeEvents listener.
 */
using System;
using QbXml.Transactions;
namespace nsoftware.InQB {
/// <summary>
/// Implements IComponentHost and IChargeSettings and passes this instance as both arguments of the
/// wrapped Employee.
/// </summary>
public  class EEmployee : QbXml.Transactions.EmployeeComponentBase, QbXml.Transactions.IComponentHost, QbXml.Transactions.IChargeSettings, System.IDisposable {
	/// <summary>
	/// Chains with a null listener, so the On* relays do nothing.
	/// </summary>
	public EEmployee() : this((IEEmployeeEvents)null) { }

	/// <summary>
	/// The wrapped Employee; it is null after Dispose or if its constructor threw a QbException.
	/// </summary>
	private QbXml.Transactions.Employee _EEmployee;
	/// <summary>
	/// Listener for the On* relays; null is allowed.
	/// </summary>
	private IEEmployeeEvents externalEvents;
	
	/// <summary>
	/// Sets defaults in a fixed order, mostly empty strings and zeros. A QbException is swallowed,
	/// so the defaults after a failing step are skipped and the object is still constructed.
	/// </summary>
	public EEmployee(IEEmployeeEvents events) {
		externalEvents = events;
		
		try {
			_EEmployee = new QbXml.Transactions.Employee(this, this);
			
			this._EEmployee.SetAccountNumber("");
			this._EEmployee.NotifyStatusText("");
			this._EEmployee.SetAltPhone("");
			this._EEmployee.SetEmail("");
			this._EEmployee.BuildGetXml("");
			this._EEmployee.SetEmployeeType(0);
			this._EEmployee.SetGender(0);
			this._EEmployee.SetHiredDate("");
			// The only default that is not empty or zero: the employee starts active.
			this._EEmployee.SetIsActive(true);
			this._EEmployee.SetMessageSetId("");
			this._EEmployee.SetPayPeriod(0);
			this._EEmployee.SetPayrollClassId("");
			this._EEmployee.SetPayrollClassName("");
			this._EEmployee.SendRequest("");
			this._EEmployee.SetConnectionString("");
			this._EEmployee.SetRequestMode(0);
			this._EEmployee.SetReleasedDate("");
			this._EEmployee.SetSsn("");
			this._EEmployee.SetUseTimeData(0);
		} catch(QbXml.Transactions.QbException) { }
	}

	/// <summary>
	/// Safe to call twice; afterwards every other member throws NullReferenceException because the
	/// field is null.
	/// </summary>
	public void Dispose() {
		if (_EEmployee == null) return;
		_EEmployee.Dispose();
		_EEmployee = null;
	}

	/// <summary>
	/// Reads GetAccountNumber, the same member family that SetFirstName writes with
	/// SetAccountNumber.
	/// </summary>
	public string GetFirstName() {
		return _EEmployee.GetAccountNumber();
	}

	public void SetFirstName(string val) {
		try {
			_EEmployee.SetAccountNumber(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Reads GetXElement, while SetLastName writes through NotifyStatusText.
	/// </summary>
	public string GetLastName() {
		return _EEmployee.GetXElement();
	}

	public void SetLastName(string val) {
		try {
			_EEmployee.NotifyStatusText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetMiddleName() {
		return _EEmployee.ResetMessageSetId();
	}

	public void SetMiddleName(string val) {
		try {
			_EEmployee.SetAltPhone(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Each list method fetches GetEarnings again and works on the returned list; indexes are not
	/// checked and exceptions are not wrapped.
	/// </summary>
	public void RemoveItemAt(int idx) {
		_EEmployee.GetEarnings().RemoveAt(idx);
	}

	public void ClearItems() {
		_EEmployee.GetEarnings().Clear();
	}

	/// <summary>
	/// Appends a new Earnings entry at index equal to the old count, for example index 0 on an
	/// empty list.
	/// </summary>
	public void AddItem() {
		_EEmployee.GetEarnings().Add(new QbXml.Transactions.Earnings());
	}

	public int GetItemCount() {
		return _EEmployee.GetEarnings().Count;
	}

	/// <summary>
	/// Earnings entries are addressed by a 0-based EmployeePartyModRowIndex and cast to Earnings
	/// before use.
	/// </summary>
	public string GetEntryName(int EmployeePartyModRowIndex) {
		return ((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).GetOrdinal();
	}

	public void SetEntryName(int EmployeePartyModRowIndex, string val) {
		try {
			((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).SetEntityTypeName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetEntryCode(int EmployeePartyModRowIndex) {
		return ((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).MarkModified();
	}

	public void SetEntryCode(int EmployeePartyModRowIndex, string val) {
		try {
			((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).SetValueText(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Reads OwnerLacksValue, while SetEntryNote writes SetModTag.
	/// </summary>
	public string GetEntryNote(int EmployeePartyModRowIndex) {
		return ((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).OwnerLacksValue();
	}

	public void SetEntryNote(int EmployeePartyModRowIndex, string val) {
		try {
			((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).SetModTag(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetEntryDate(int EmployeePartyModRowIndex) {
		return ((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).OwnerHasKey();
	}

	public void SetEntryDate(int EmployeePartyModRowIndex, string val) {
		try {
			((QbXml.Transactions.Earnings)_EEmployee.GetEarnings()[EmployeePartyModRowIndex]).SetTypeName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetDepartment() {
		return _EEmployee.GetCompanyFileName();
	}

	public void SetDepartment(string val) {
		try {
			_EEmployee.SetEmail(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetTitle() {
		return _EEmployee.GetXChildCount();
	}

	public void SetTitle(string val) {
		try {
			_EEmployee.BuildGetXml(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Returns the int from GetDllVersion, while SetYearsOfService writes SetEmployeeType.
	/// </summary>
	public int GetYearsOfService() {
		return _EEmployee.GetDllVersion();
	}

	public void SetYearsOfService(int val) {
		try {
			_EEmployee.SetEmployeeType(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public int GetHoursWorked() {
		return _EEmployee.GetSupportedVersions();
	}

	public void SetHoursWorked(int val) {
		try {
			_EEmployee.SetGender(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Returns the string from EstablishSession called directly on the Employee. ReleaseEmployee
	/// calls EstablishSession through a QbConnection cast and discards the result.
	/// </summary>
	public string GetLocation() {
		return _EEmployee.EstablishSession();
	}

	public void SetLocation(string val) {
		try {
			_EEmployee.SetHiredDate(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Reads QueryDataExt, whereas SetIsActive forwards to the Employee's SetIsActive.
	/// </summary>
	public bool GetIsActive() {
		return _EEmployee.QueryDataExt();
	}

	public void SetIsActive(bool val) {
		try {
			_EEmployee.SetIsActive(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetManager() {
		return _EEmployee.GetXPathText();
	}

	/// <summary>
	/// Writes SetMessageSetId, while GetManager reads GetXPathText and GetCostCenter reads
	/// GetMessageSetId.
	/// </summary>
	public void SetManager(string v) {
		try {
			_EEmployee.SetMessageSetId(v);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public int GetDependentCount() {
		return _EEmployee.GetPayPeriod();
	}

	public void SetDependentCount(int val) {
		try {
			_EEmployee.SetPayPeriod(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetGrade() {
		return _EEmployee.GetPayrollClassId();
	}

	public void SetGrade(string val) {
		try {
			_EEmployee.SetPayrollClassId(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetSupervisor() {
		return _EEmployee.GetPayrollClassName();
	}

	public void SetSupervisor(string val) {
		try {
			_EEmployee.SetPayrollClassName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetBranch() {
		return _EEmployee.GetXText();
	}

	public void SetBranch(string val) {
		try {
			_EEmployee.SendRequest(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Writes SetConnectionString directly, while GetCostCenter reads GetMessageSetId.
	/// </summary>
	public void SetCostCenter(string val) {
		try {
			_EEmployee.SetConnectionString(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetCostCenter() {
		return _EEmployee.GetMessageSetId();
	}

	public string GetDivision() {
		return _EEmployee.GetConnectionMode();
	}

	public void SetDivision(string val) {
		try {
			_EEmployee.ProcessXmlResponse(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Writes SetQbxmlVersion, while GetRegion reads GetListId.
	/// </summary>
	public void SetRegion(string val) {
		try {
			_EEmployee.SetQbxmlVersion(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetRegion() {
		return _EEmployee.GetListId();
	}

	/// <summary>
	/// Returns the string from CloseSession called directly; ValidateEmployee calls CloseSession
	/// through a QbConnection cast instead.
	/// </summary>
	public string GetShift() {
		return _EEmployee.CloseSession();
	}

	public void SetShift(string val) {
		try {
			_EEmployee.SetReleasedDate(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// The Address group calls GetSickHours on every access and then uses its wf/iA, wP/iO, wu/is,
	/// wh/iv, wm/iJ, wt/ib and wA/iC pairs.
	/// </summary>
	public int GetAddressNumber() {
		return _EEmployee.GetSickHours().wf();
	}

	public void SetAddressNumber(int val) {
		try {
			_EEmployee.GetSickHours().iA(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetAddressStreet() {
		return _EEmployee.GetSickHours().wP();
	}

	public void SetAddressStreet(string val) {
		try {
			_EEmployee.GetSickHours().iO(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetAddressCity() {
		return _EEmployee.GetSickHours().wu();
	}

	public void SetAddressCity(string val) {
		try {
			// The @ prefix lets the member named is be called, since is is a C# keyword.
			_EEmployee.GetSickHours().@is(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetAddressState() {
		return _EEmployee.GetSickHours().wh();
	}

	public void SetAddressState(string val) {
		try {
			_EEmployee.GetSickHours().iv(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetAddressCountry() {
		return _EEmployee.GetSickHours().wm();
	}

	public void SetAddressCountry(string val) {
		try {
			_EEmployee.GetSickHours().iJ(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public bool GetAddressVerified() {
		return _EEmployee.GetSickHours().wt();
	}

	public void SetAddressVerified(bool val) {
		try {
			_EEmployee.GetSickHours().ib(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetAddressNotes() {
		return _EEmployee.GetSickHours().wA();
	}

	public void SetAddressNotes(string val) {
		try {
			_EEmployee.GetSickHours().iC(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetPaymentMethod() {
		return _EEmployee.GetSsn();
	}

	public void SetPaymentMethod(string val) {
		try {
			_EEmployee.SetSsn(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public int GetPayPeriod() {
		return _EEmployee.GetUseTimeData();
	}

	public void SetPayPeriod(int val) {
		try {
			_EEmployee.SetUseTimeData(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// The Reference group mirrors the Address group member for member, but on the object returned
	/// by GetVacationHours.
	/// </summary>
	public int GetReferenceNumber() {
		return _EEmployee.GetVacationHours().wf();
	}

	public void SetReferenceNumber(int val) {
		try {
			_EEmployee.GetVacationHours().iA(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetReferenceCode() {
		return _EEmployee.GetVacationHours().wP();
	}

	public void SetReferenceCode(string val) {
		try {
			_EEmployee.GetVacationHours().iO(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetReferenceLabel() {
		return _EEmployee.GetVacationHours().wu();
	}

	public void SetReferenceLabel(string val) {
		try {
			_EEmployee.GetVacationHours().@is(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetReferenceType() {
		return _EEmployee.GetVacationHours().wh();
	}

	public void SetReferenceType(string val) {
		try {
			_EEmployee.GetVacationHours().iv(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetReferenceOwner() {
		return _EEmployee.GetVacationHours().wm();
	}

	public void SetReferenceOwner(string val) {
		try {
			_EEmployee.GetVacationHours().iJ(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public bool GetReferenceActive() {
		return _EEmployee.GetVacationHours().wt();
	}

	public void SetReferenceActive(bool val) {
		try {
			_EEmployee.GetVacationHours().ib(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public string GetReferenceText() {
		return _EEmployee.GetVacationHours().wA();
	}

	public void SetReferenceText(string val) {
		try {
			_EEmployee.GetVacationHours().iC(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls AddObject on the wrapped Employee.
	/// </summary>
	public void ResetEmployee() {
		try {
			_EEmployee.AddObject();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls CloseSession through a QbConnection cast, unlike GetShift.
	/// </summary>
	public void ValidateEmployee() {
		try {
			((QbXml.Transactions.QbConnection)_EEmployee).CloseSession();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// The result of Config is cast to string. Null passes through, and a non-string throws
	/// InvalidCastException, which is not converted.
	/// </summary>
	public string TransformEmployee(string sValue) {
		try {
			return (string)(((QbXml.Transactions.Constants)_EEmployee).Config(sValue));
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls QueryDataExt through a QbXmlRequestBase cast and discards the result, while
	/// GetIsActive returns the direct call.
	/// </summary>
	public void PollEmployee() {
		try {
			((QbXml.Transactions.QbXmlRequestBase)_EEmployee).QueryDataExt();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Forwards the value to SendGet.
	/// </summary>
	public void SetLocale(string val) {
		try {
			_EEmployee.SendGet(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Forwards the value to SendByName; the deposit wrapper has no counterpart to this method.
	/// </summary>
	public void SetTimeZone(string val) {
		try {
			_EEmployee.SendByName(val);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	public void ReleaseEmployee() {
		try {
			((QbXml.Transactions.QbConnection)_EEmployee).EstablishSession();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Passes both strings to SetCustomField in the order received.
	/// </summary>
	public void SetEmployeeField(string literalValue, string employeeRetListidValue) {
		try {
			_EEmployee.SetCustomField(literalValue, employeeRetListidValue);
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}

	/// <summary>
	/// Calls ModifyObject on the wrapped Employee.
	/// </summary>
	public void ProcessEmployee() {
		try {
			_EEmployee.ModifyObject();
		} catch(QbXml.Transactions.QbException e) {
			throw new InQBException(e);
		}
	}
	/// <summary>
	/// Relays to the listener's Error method. It is a no-op without a listener and can be
	/// overridden because it is virtual.
	/// </summary>
	public virtual void OnProgress(int EEmployeeOptionCode, string Description) {
		if (externalEvents != null) {
			externalEvents.Error(EEmployeeOptionCode, Description);
		}
	}
	/// <summary>
	/// Relays to SSLServerAuthentication with the same Done array, so the listener's writes into
	/// Done reach the caller.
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
	public virtual void OnItemChanged(int EEmployeeOptionCode, string Description) {
		if (externalEvents != null) {
			externalEvents.Warning(EEmployeeOptionCode, Description);
		}
	}
}
}
