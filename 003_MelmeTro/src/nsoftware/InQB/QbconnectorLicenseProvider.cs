// Stands in for the licence service's provider part of the Qbconnector licence check (the rest of the class is in
// Qbconnector.cs): it grants no licence in any context, so LicenseManager.Validate refuses the component.

namespace QbXml.Transactions {
  using System;
  using System.ComponentModel;
  internal sealed partial class QbconnectorLicenseProvider : System.ComponentModel.LicenseProvider {
    public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions) {
      return null;
    }
  }
}
