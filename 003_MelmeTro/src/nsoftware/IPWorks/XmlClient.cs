/*
 * Wraps an XmlClientParser core behind string and count accessors and forwards parser callbacks to
 * an optional IEXMLpEvents handler. The constructor configures the core, the accessors read its
 * attribute list, child-element list and current element, and setter-style calls rethrow core
 * QbExceptions as IPWorksException. After Dispose, core is null, so any accessor throws
 * NullReferenceException.
 */
namespace nsoftware.IPWorks {
using System;
public class XmlClient : QbXml.Transactions.XmlClientBase, IDisposable {
   public XmlClient() : this(null) { }
   private QbXml.Transactions.XmlClientParser core = null;
   private IEXMLpEvents events = null;
/// <summary>
/// The handler may be null. The core gets SetKeepTree(true), SetFragmentMode(true),
/// SetValidate(true) and SelectPath(""); a QbException during this setup is caught, so construction
/// still succeeds.
/// </summary>
public XmlClient(IEXMLpEvents handler) {
events = handler;
try {
this.core = new QbXml.Transactions.XmlClientParser(this, this);
this.core.SetKeepTree(true);
this.core.SetFragmentMode(true);
this.core.SetValidate(true);
this.core.SelectPath("");
} catch (QbXml.Transactions.QbException ) {
}
}

/// <summary>
/// Setting core to null makes a second Dispose a no-op.
/// </summary>
public void Dispose() {
if (core != null) {
  core.Dispose();
  core = null;
}
}
/// <summary>
/// Changes the same SetKeepTree option that the constructor turns on.
/// </summary>
public void SetFlag(bool value) {
try {
this.core.SetKeepTree(value);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksException(ex);
}
}
/// <summary>
/// The Item methods index the core's attribute list and the Attribute methods index its
/// child-element list; indexes go straight to those lists, so out-of-range values fail there.
/// </summary>
public int GetItemCount() {
return core.GetAttributes().Count;
}

public string GetItemName(int index) {
string result = ((QbXml.Transactions.XmlAttributeView) this.core.GetAttributes()[index]).GetName();
return result;
}
public string GetItemValue(int index) {
return ((QbXml.Transactions.XmlAttributeView) this.core.GetAttributes()[index]).GetValue();
}
public int GetAttributeCount() {
return core.GetChildElements().Count;
}

public string GetAttributeName(int index) {
return ((QbXml.Transactions.XmlNodeView) this.core.GetChildElements()[index]).GetName();
}
public string GetAttributeValue(int index) {
return ((QbXml.Transactions.XmlNodeView) this.core.GetChildElements()[index]).GetText();
}
public string GetOutput() {
return core.GetElementName();
}
public string GetInput() {
return core.GetXPath();
}
public void SetSource(string value) {
try {
this.core.SelectPath(value);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksException(ex);
}
}
public string GetStatus() {
return core.GetElementXml();
}
public string GetVersion() {
return core.GetText();
}
public string QueryNode(string path) {
try {
return this.core.GetAttribute(path);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksException(ex);
}
}
public string QueryValue(string path) {
try {
return this.core.Config(path);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksException(ex);
}
}
public void Navigate(string path) {
try {
this.core.Parse(path);
} catch(QbXml.Transactions.QbException ex) {
 throw new IPWorksException(ex);
}
}
/// <summary>
/// Each Raise method checks for a handler first, so with no handler the parser events are dropped
/// without error.
/// </summary>
public virtual void RaiseData(byte[] data) {
if (events != null) {
  events.Data(data);
}
}
public virtual void RaiseError(string text) {
if (events != null) {
  events.Error(text);
}
}
public virtual void RaiseStartElement(string name , string prefix , string uri , bool flag) {
if (events != null) {
  events.StartElement(name, prefix, uri, flag);
}
}
public virtual void RaiseEndElement(string name) {
if (events != null) {
  events.EndElement(name);
}
}
public virtual void RaiseAttribute(int index , string text) {
if (events != null) {
  events.Attribute(index, text);
}
}
public virtual void RaiseChildren(string name , string[] values) {
if (events != null) {
  events.Children(name, values);
}
}
public virtual void RaiseText(string text) {
if (events != null) {
  events.Children(text);
}
}
public virtual void RaiseComment(string text) {
if (events != null) {
  events.Comment(text);
}
}
public virtual void RaiseProcessing(string text) {
if (events != null) {
  events.Processing(text);
}
}
public virtual void RaiseNamed(string name , string text) {
if (events != null) {
  events.Comment(name, text);
}
}
public virtual void RaiseNode(string name , string prefix , string uri , bool flag) {
if (events != null) {
  events.Node(name, prefix, uri, flag);
}
}
public virtual void RaiseValue(string name , string text) {
if (events != null) {
  events.Processing(name, text);
}
}
}
}
