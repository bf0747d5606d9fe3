/*
 * Adds one vendor credit through an EVendorCredit object or, when the writetofile input is given,
 * writes the request XML to a file without sending it. Exec opens the connection, fills the object
 * from the context with GetData and logs the request, then picks one of the two paths. The finally
 * block closes the connection on every path, including when a step throws. Info returns the
 * operation's metadata as one XML string.
 */
using rsbcs = System.Data.RSSBus;
using System.Data.RSSBus;
using rsspi = System.Data.RSSBus.RSBWebProxy.RSB;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps {
    public class AddVendorCredit : VendorCreditBase, RSBOperation {
        public void Exec(RSBContext ctx) {
            EVendorCredit vendorCredit = new EVendorCredit();
            try {
                OpenQBConnection(ctx, vendorCredit);
                GetData(ctx, vendorCredit);
                LogRequest(ctx, vendorCredit);
                // Any non-empty writetofile value selects the file path; the value itself is not
                // read here.
                if (StringHelper.IsNullOrEmpty(ctx.GetInput("writetofile"))) {
                    // Custom fields are updated only after Add returns, and results are pushed
                    // last, so a throw from Add skips both.
                    vendorCredit.Add();
                    UpdateCustomFields(ctx, vendorCredit);
                    PushVendorCredit(ctx, vendorCredit);
                } else {
                    // FullRequest=True is set just before GetRequestXml so the written XML is
                    // built under that setting; nothing is added in QuickBooks on this branch.
                    vendorCredit.Config("FullRequest=True");
                    WriteToFile(ctx, vendorCredit.GetRequestXml());
                }
            } finally {
                CloseQBConnection(ctx, vendorCredit);
            }
        }

        public string Info() {
            InfoBuilder info = new InfoBuilder();
            // The opening tag comes first and the closing tag last; the shared fragments between
            // are joined in this order.
            info.Append("<rsb:info                   desc='Adds a VendorCredit in QuickBooks.'>");
            info.Append(QBBase.NS);
            info.Append(QBBase.QBBasic);
            info.Append(QBBase.InWriteToFile);
            info.Append(GetInVendorCreditInfo());
            info.Append(QBBase.InCustomField);
            info.Append(GetInExpenseLineInfo());
            info.Append(GetInItemLineInfo());
            info.Append(VendorCreditBase.OutVendorCreditInfo);
            info.Append(VendorCreditBase.OutExpenseLineInfo);
            info.Append(VendorCreditBase.OutItemLineInfo);
            info.Append(VendorCreditBase.OutLinkedTxnInfo);
            info.Append("</rsb:info>");
            return info.ToString();
        }

        /// <summary>
        /// Returns 0 as this operation's job type.
        /// </summary>
        protected internal override int GetJobType() {
            return 0;
        }

        public AddVendorCredit() {
        }
    }
}
