/*
 * Wraps a JsonParser core: it configures the core at construction, exposes the parsed members by
 * index, and maps SetPattern, SetFilter and ResetState to SelectPath, Parse and Clear. Parser
 * callbacks are forwarded to an optional IEJSONSEvents handler. The class passes itself as both
 * parser constructor arguments, and core QbExceptions from setter-style calls are rethrown as
 * IPWorksSSLException.
 */
namespace nsoftware.IPWorksSSL {
using System;
internal class EJSONS : QbXml.Transactions.JsonComponentBase, QbXml.Transactions.IJsonEventSink, QbXml.Transactions.IChargeSettings, IDisposable {
   public EJSONS() : this(null) { }
   private QbXml.Transactions.JsonParser core = null;
   private IEJSONSEvents events = null;
/// <summary>
/// Applies a fixed series of core calls with literal values, ending with SelectPath(""); a
/// QbException from any of them is caught, leaving the remaining calls unapplied while construction
/// still succeeds.
/// </summary>
public EJSONS(IEJSONSEvents handler) {
events = handler;
try {
this.core = new QbXml.Transactions.JsonParser(this, this);
this.core.ff("");
this.core.fw("");
this.core.fR(0);
this.core.PK(true);
this.core.fA(0);
this.core.RE("");
this.core.fi("");
this.core.Nv(60);
this.core.fO(0L);
this.core.Rq("");
this.core.fN("");
this.core.PN("");
this.core.SelectPath("");
} catch (QbXml.Transactions.QbException ) {
}
}

public void Dispose() {
if (core != null) {
  core.Dispose();
  core = null;
}
}
/// <summary>
/// Forwards to the same core PK call that the constructor makes with true.
/// </summary>
public void SetFlag(bool value) {
try {
this.core.PK(value);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksSSLException(ex);
}
}
/// <summary>
/// GetItemName and GetItemValue index the same member list, so valid indexes run from 0 to
/// GetItemCount() - 1.
/// </summary>
public int GetItemCount() {
return core.GetMembers().Count;
}

public string GetItemName(int index) {
string result = ((QbXml.Transactions.JsonMember) this.core.GetMembers()[index]).GetName();
return result;
}
public string GetItemValue(int index) {
return ((QbXml.Transactions.JsonMember) this.core.GetMembers()[index]).GetValue();
}
public void SetPattern(string value) {
try {
this.core.SelectPath(value);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksSSLException(ex);
}
}
public void SetFilter(string value) {
try {
this.core.Parse(value);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksSSLException(ex);
}
}
public void ResetState() {
try {
core.Clear();
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksSSLException(ex);
}
}
/// <summary>
/// With a null handler, every Raise method returns without doing anything.
/// </summary>
public virtual void RaiseData(byte[] data) {
if (events != null) {
  events.Data(data);
}
}
public virtual void RaiseHeader(int index , string text) {
if (events != null) {
  events.Header(index, text);
}
}
public virtual void RaiseStatus(string name , int code , string text) {
if (events != null) {
  events.Status(name, code, text);
}
}
public virtual void RaiseField(int index , string text) {
if (events != null) {
  events.Field(index, text);
}
}
public virtual void RaiseMessage(string text) {
if (events != null) {
  events.Message(text);
}
}
public virtual void RaiseAttribute(int index , string text) {
if (events != null) {
  events.Attribute(index, text);
}
}
public virtual void RaiseTag(string name , string text) {
if (events != null) {
  events.Tag(name, text);
}
}
public virtual void RaiseName(string name) {
if (events != null) {
  events.Name(name);
}
}
public virtual void RaiseFlags(string name , bool[] flags) {
if (events != null) {
  events.Flags(name, flags);
}
}
public virtual void RaiseElement(string name , string value , string path , string type , string text , bool flag) {
if (events != null) {
  events.Element(name, value, path, type, text, flag);
}
}
public virtual void RaiseBlock(byte[] data , string name , string path , string type , bool[] flags) {
if (events != null) {
  events.Block(data, name, path, type, flags);
}
}
public virtual void RaiseText(string text) {
if (events != null) {
  events.Text(text);
}
}
public virtual void RaiseNotice(string text) {
if (events != null) {
  events.Notice(text);
}
}
public virtual void RaiseProgress(string name , int value , string text) {
if (events != null) {
  events.Progress(name, value, text);
}
}
}
}
