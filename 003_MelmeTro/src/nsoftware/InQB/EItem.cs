/*
 * Exposes an ItemCore through flat getters and setters, a dimensions group, indexed ItemGroupLine
 * and SalesTaxItem collections, action methods and notification hooks. The constructor builds the
 * ItemCore with this component as both host arguments and seeds its scalar fields. Most properties
 * then forward to the ItemCore member of the same name, and dimension properties go through
 * GetDimensions(). A few, such as SetSerialNumber, Note and Remarks, reach differently named
 * members. Setters and actions turn QbException into InQBException, while getters and the
 * collection add, remove and clear methods let exceptions pass as thrown; the virtual On methods
 * feed an optional IEItemEvents sink, and Dispose releases the ItemCore.
 */
using System;
using QbXml.Transactions;
namespace nsoftware.InQB {
/// <summary>
/// Like EInvoice, it implements IComponentHost and IChargeSettings and passes itself as both
/// ItemCore arguments. It keeps no item values in its own fields.
/// </summary>
public class EItem : ItemComponentBase, IComponentHost, IChargeSettings, IDisposable {
  public EItem() : this(null) {}
  
  /// <summary>
  /// Owned here and released in Dispose. Other members use it without a null check, so they must
  /// not run after Dispose, or after a construction that failed before it was set.
  /// </summary>
  private ItemCore item = null;
  private IEItemEvents events = null;
  /// <summary>
  /// Seeds the ItemCore with empty strings, with four exceptions. Sku, Unit and TaxCategory start
  /// as the string 0, and Priority and request mode start as the int 0. Dimensions, lines and
  /// details are not seeded.
  /// </summary>
  public EItem(IEItemEvents events) {
    this.events = events;
    // A QbException from any step is swallowed. Later seeding calls are skipped, and if ItemCore's
    // constructor threw, item stays null.
    try {
      this.item = new ItemCore(this, this);
      this.item.SetDescription("");
      this.item.SetCode("");
      this.item.SetGroup("");
      this.item.SetBarcode("");
      this.item.SetSku("0");
      this.item.SetUnit("0");
      this.item.SetTaxCategory("0");
      this.item.SetCategory("");
      this.item.SetPriority(0);
      this.item.SetOwner("");
      this.item.SetDisplayName("");
      this.item.SetAlias("");
      this.item.SetModel("");
      // The same call SetSerialNumber makes; no public getter reads it.
      this.item.SetConnectionString("");
      // No public setter in this class reaches SetRequestMode, so nothing here changes it after
      // this call.
      this.item.SetRequestMode(0);
      this.item.SetTags("");
      // Seeds the value that GetCustomField and SetCustomField read and write. AddField uses the
      // two-argument SetCustomField instead.
      this.item.SetCustomValue("");
    }
    catch(QbException) {}
  }
  /// <summary>
  /// A second call finds item null and does nothing. events is kept, so the On methods still
  /// forward afterwards.
  /// </summary>
  public void Dispose() {
    if (item != null) {
      item.Dispose();
      item = null;
    }
  }
  
  /// <summary>
  /// Read-only: no setter for the primary key exists here.
  /// </summary>
  public String /*string*/ GetPrimaryKey() {
    String ret = item.GetPrimaryKey();
    return ret;
    
  }
  /// <summary>
  /// Write-only under this name: no GetDescription exists in this class.
  /// </summary>
  public void SetDescription(String /*string*/ v) {
    try {
      item.SetDescription(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetCode() {
    String ret = item.GetCode();
    return ret;
    
  }
  public void SetCode(String /*string*/ v) {
    try {
      item.SetCode(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetGroup() {
    String ret = item.GetGroup();
    return ret;
    
  }
  public void SetGroup(String /*string*/ v) {
    try {
      item.SetGroup(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetBarcode() {
    String ret = item.GetBarcode();
    return ret;
    
  }
  public void SetBarcode(String /*string*/ v) {
    try {
      item.SetBarcode(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSku() {
    String ret = item.GetSku();
    return ret;
    
  }
  public void SetSku(String /*string*/ v) {
    try {
      item.SetSku(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetUnit() {
    String ret = item.GetUnit();
    return ret;
    
  }
  public void SetUnit(String /*string*/ v) {
    try {
      item.SetUnit(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void SetTaxCategory(String /*string*/ v) {
    try {
      item.SetTaxCategory(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetTaxCategory() {
    String ret = item.GetTaxCategory();
    return ret;
    
  }
  public void SetCategory(String /*string*/ v) {
    try {
      item.SetCategory(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public int GetPriority() {
    int ret = item.GetPriority();
    return ret;
    
  }
  /// <summary>
  /// Passed straight through with no range check, so negative values reach ItemCore unchanged.
  /// </summary>
  public void SetPriority(int /*int*/ v) {
    try {
      item.SetPriority(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Removes an element from the collection.
  /// </summary>
  public void RemoveLine(int /*int*/ j) {
    // No try block, as with ClearLines and AddLine, so index and collection errors reach the
    // caller unwrapped.
    item.GetLines().RemoveAt(j);
  }
  /// <summary>
  /// Removes all the elements in the collection.
  /// </summary>
  public void ClearLines() {
    item.GetLines().Clear();
  }
  /// <summary>
  /// Appends an element to the collection.
  /// </summary>
  public void AddLine() {
    // AddLine takes no arguments, so each new ItemGroupLine starts with only what its
    // parameterless constructor sets. Its fields are filled in afterwards by index.
    item.GetLines().Add(new ItemGroupLine());
  }
  /// <summary>
  /// Returns the number of elements in the collection.
  /// </summary>
  public int GetLineCount() {
    int ret = item.GetLines().Count;
    return ret;
    
  }
  public String /*string*/ GetLineLabel(int /*int*/ j) {
    // Entries are cast to ItemGroupLine, so an entry of another type throws InvalidCastException.
    // The line accessors use member names also used by EInvoice's line methods; for example,
    // GetLineValue and SetLineValue use OwnerLacksValue and SetModTag.
    String ret = ((ItemGroupLine) item.GetLines()[j]).GetOrdinal();
    return ret;
    
  }
  public void SetLineLabel(int /*int*/ j, String /*string*/ v) {
    try {
      ((ItemGroupLine) item.GetLines()[j]).SetEntityTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineValue(int /*int*/ j) {
    String ret = ((ItemGroupLine) item.GetLines()[j]).OwnerLacksValue();
    return ret;
    
  }
  public void SetLineValue(int /*int*/ j, String /*string*/ v) {
    try {
      ((ItemGroupLine) item.GetLines()[j]).SetModTag(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLineUnit(int /*int*/ j) {
    String ret = ((ItemGroupLine) item.GetLines()[j]).OwnerHasKey();
    return ret;
    
  }
  public void SetLineUnit(int /*int*/ j, String /*string*/ v) {
    try {
      ((ItemGroupLine) item.GetLines()[j]).SetTypeName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetOwner() {
    String ret = item.GetOwner();
    return ret;
    
  }
  public void SetOwner(String /*string*/ v) {
    try {
      item.SetOwner(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetCategory() {
    String ret = item.GetCategory();
    return ret;
    
  }
  /// <summary>
  /// Write-only: no GetDisplayName exists here.
  /// </summary>
  public void SetDisplayName(String /*string*/ v) {
    try {
      item.SetDisplayName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetAlias() {
    String ret = item.GetAlias();
    return ret;
    
  }
  public void SetAlias(String /*string*/ v) {
    try {
      item.SetAlias(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetModel() {
    String ret = item.GetModel();
    return ret;
    
  }
  public void SetModel(String /*string*/ v) {
    try {
      item.SetModel(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Every dimension accessor fetches GetDimensions() anew rather than caching it, and uses its
  /// result without a null check.
  /// </summary>
  public String /*string*/ GetWeight() {
    String ret = item.GetDimensions().GetWeight();
    return ret;
    
  }
  public void SetWeight(String /*string*/ v) {
    try {
      item.GetDimensions().SetWeight(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetVolume() {
    String ret = item.GetDimensions().GetVolume();
    return ret;
    
  }
  public void SetVolume(String /*string*/ v) {
    try {
      item.GetDimensions().SetVolume(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetLength() {
    String ret = item.GetDimensions().GetLength();
    return ret;
    
  }
  public void SetLength(String /*string*/ v) {
    try {
      item.GetDimensions().SetLength(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetWidth() {
    String ret = item.GetDimensions().GetWidth();
    return ret;
    
  }
  public void SetWidth(String /*string*/ v) {
    try {
      item.GetDimensions().SetWidth(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetHeight() {
    String ret = item.GetDimensions().GetHeight();
    return ret;
    
  }
  public void SetHeight(String /*string*/ v) {
    try {
      item.GetDimensions().SetHeight(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetDepth() {
    String ret = item.GetDimensions().GetDepth();
    return ret;
    
  }
  public void SetDepth(String /*string*/ v) {
    try {
      item.GetDimensions().SetDepth(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetColor() {
    String ret = item.GetDimensions().GetColor();
    return ret;
    
  }
  public void SetColor(String /*string*/ v) {
    try {
      item.GetDimensions().SetColor(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetSize() {
    String ret = item.GetDimensions().GetSize();
    return ret;
    
  }
  public void SetSize(String /*string*/ v) {
    try {
      item.GetDimensions().SetSize(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetMaterial() {
    String ret = item.GetDimensions().GetMaterial();
    return ret;
    
  }
  public void SetMaterial(String /*string*/ v) {
    try {
      item.GetDimensions().SetMaterial(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetFinish() {
    String ret = item.GetDimensions().GetFinish();
    return ret;
    
  }
  public void SetFinish(String v) {
    try {
      item.GetDimensions().SetFinish(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetBrand() {
    String ret = item.GetDimensions().GetBrand();
    return ret;
    
  }
  public void SetBrand(String /*string*/ v) {
    try {
      item.GetDimensions().SetBrand(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Write-only. The value goes to SetConnectionString, which the constructor seeded with an empty
  /// string.
  /// </summary>
  public void SetSerialNumber(String /*string*/ v) {
    try {
      item.SetConnectionString(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetDescriptionText() {
    String ret = item.GetMessageSetId();
    return ret;
    
  }
  /// <summary>
  /// GetNote and SetNote make the same calls, GetConnectionMode and ProcessXmlResponse, that
  /// EInvoice's GetRemarks and SetRemarks make.
  /// </summary>
  public String /*string*/ GetNote() {
    String ret = item.GetConnectionMode();
    return ret;
    
  }
  public void SetNote(String /*string*/ v) {
    try {
      item.ProcessXmlResponse(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// SetQbxmlVersion is also what EInvoice's SetAttachmentName calls. GetRemarks below reads
  /// GetSupportedVersions, which EInvoice's GetCurrency also reads.
  /// </summary>
  public void SetRemarks(String /*string*/ v) {
    try {
      item.SetQbxmlVersion(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetRemarks() {
    String ret = item.GetSupportedVersions();
    return ret;
    
  }
  public String /*string*/ GetTags() {
    String ret = item.GetTags();
    return ret;
    
  }
  public void SetTags(String /*string*/ v) {
    try {
      item.SetTags(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Reads the single value from GetCustomValue. Fields added through AddField go through a
  /// different, two-argument member.
  /// </summary>
  public String /*string*/ GetCustomField() {
    String ret = item.GetCustomValue();
    return ret;
    
  }
  public void SetCustomField(String /*string*/ v) {
    try {
      item.SetCustomValue(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Removes an element from the collection.
  /// </summary>
  public void RemoveDetail(int /*int*/ j) {
    // The details collection follows the same rules as the lines: there is no try block, so bad
    // indexes and collection errors surface unwrapped.
    item.GetDetails().RemoveAt(j);
  }
  /// <summary>
  /// Removes all the elements in the collection.
  /// </summary>
  public void ClearDetails() {
    item.GetDetails().Clear();
  }
  /// <summary>
  /// Appends an element to the collection.
  /// </summary>
  public void AddDetail() {
    // Details are SalesTaxItem entries. Their name and value are set later through SetDetailName
    // and SetDetailValue.
    item.GetDetails().Add(new SalesTaxItem());
  }
  /// <summary>
  /// Returns the number of elements in the collection.
  /// </summary>
  public int GetDetailCount() {
    int ret = item.GetDetails().Count;
    return ret;
    
  }
  public String /*string*/ GetDetailName(int /*int*/ j) {
    // A non-SalesTaxItem entry at j throws InvalidCastException from this cast.
    String ret = ((SalesTaxItem) item.GetDetails()[j]).GetTaxName();
    return ret;
    
  }
  public void SetDetailName(int /*int*/ j, String /*string*/ v) {
    try {
      ((SalesTaxItem) item.GetDetails()[j]).SetTaxName(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public String /*string*/ GetDetailValue(int /*int*/ j) {
    String ret = ((SalesTaxItem) item.GetDetails()[j]).GetTaxRef();
    return ret;
    
  }
  public void SetDetailValue(int /*int*/ j, String /*string*/ v) {
    try {
      ((SalesTaxItem) item.GetDetails()[j]).SetTaxRef(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// AddObject takes no arguments, so it works from the state the ItemCore already holds. SaveItem
  /// uses ModifyObject the same way.
  /// </summary>
  public void ApplyItem() {
    try {
      item.AddObject();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// The same QbConnection CloseSession call as EInvoice's CheckInvoice. ResetItem likewise matches
  /// EInvoice's ClearErrors, using EstablishSession.
  /// </summary>
  public void CommitItem() {
    try {
      ((QbConnection) item).CloseSession();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Returns the result of Config through the Constants cast. Because the return sits inside the
  /// try, a QbException from Config is converted.
  /// </summary>
  public String /*string*/ ConvertText(String /*string*/ idfn) {
    try {
      return ((Constants) item).Config(idfn);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void ValidateItem() {
    try {
      ((QbXmlRequestBase) item).QueryDataExt();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void ApplyTemplate(String /*string*/ v) {
    try {
      item.SendGet(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// The only action with no EInvoice counterpart. The string goes to ItemCore's ApplyDefaults
  /// unchanged.
  /// </summary>
  public void ApplyDefaults(String /*string*/ v) {
    try {
      item.ApplyDefaults(v);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void ResetItem() {
    try {
      ((QbConnection) item).EstablishSession();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void AddField(String /*string*/ v, String /*string*/ value) {
    try {
      item.SetCustomField(v, value);
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  public void SaveItem() {
    try {
      item.ModifyObject();
    }
    catch(QbException ex) {
      throw new InQBException(ex);
    }
  }
  /// <summary>
  /// Virtual hook that forwards only when a sink was given; otherwise the notification is dropped.
  /// The other On methods behave the same way.
  /// </summary>
  public virtual void OnLineMessage(int /*int*/ code, String /*string*/ message) {
    if (events != null) {
      events.FireLineMessage(code, message);
    }
  }
  /// <summary>
  /// accept is an array, so changes a handler makes to its elements are visible to the caller
  /// afterwards.
  /// </summary>
  public virtual void OnFileData(byte[] /*byte[]*/ data, String /*string*/ name, String /*string*/ type, String /*string*/ description, bool[] accept) {
    if (events != null) {
      events.FireFileData(data, name, type, description, accept);
    }
  }
  public virtual void OnStatusMessage(String /*string*/ message) {
    if (events != null) {
      events.FireStatusMessage(message);
    }
  }
  public virtual void OnWarning(String /*string*/ message) {
    if (events != null) {
      events.FireWarning(message);
    }
  }
  public virtual void OnFieldChanged(int /*int*/ code, String /*string*/ message) {
    if (events != null) {
      events.FireFieldChanged(code, message);
    }
  }
}
}
