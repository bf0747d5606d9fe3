/*
 * Mutable name/value pair with an isRequest flag. The shorter constructors set that flag to true,
 * and the parameterless constructor also leaves name and value empty.
 */
namespace MelmeTro.oputils.oauth {
  public class OAuthParam {
    public OAuthParam() : this("", "", true) {}
    public OAuthParam(string name, string value) : this(name, value, true) {}
    public OAuthParam(string name, string value, bool isRequest) {
      this.name = name;
      this.value = value;
      this.isRequest = isRequest;
    }
    public string GetName() {
      return name;
    }
    public string GetValue() {
      return value;
    }
    public bool GetIsRequest() {
      return isRequest;
    }
    public void SetName(string name) {
      this.name = name;
    }
    public void SetValue(string value) {
      this.value = value;
    }
    public void SetIsRequest(bool isRequest) {
      this.isRequest = isRequest;
    }
    private string name;
    private string value;
    private bool isRequest;
  }
}
