namespace QbXml.Transactions
{
    /// <summary>
    /// Settings sink a component hands to its request object beside itself; it carries no members.
    /// </summary>
    internal interface IChargeSettings
    {
    }

    // The host views the request objects test for: a component handed to a request object as
    // its owner is kept as the object's Listener only when it has the view that object asks for.
    internal interface IServerEvents : IComponentHost { }
    internal interface BillBase : IComponentHost { }
    internal interface BillPaymentRet : IComponentHost { }
    internal interface CheckRet : IComponentHost { }
    internal interface CompanyRet : IComponentHost { }
    internal interface ConnectionHost : IComponentHost { }
    internal interface SessionHost : IComponentHost { }
    internal interface SourceTransaction : IComponentHost { }
    internal interface CustomerContext : IComponentHost { }
    internal interface SalesReceiptHost : IComponentHost { }
    internal interface VendorHost : IComponentHost { }
    internal interface TimeTrackingHost : IComponentHost { }
    internal interface IBillCallbacks : BillBase { }
    internal interface IBillPaymentCallbacks : BillPaymentRet { }

    // Bases of the public InQB components: each component is the host of its request object.
    public abstract class ComponentBase : IComponentHost { }
    public abstract class CreditCardChargeComponentBase : IComponentHost { }
    public abstract class SalesOrderComponentBase : IComponentHost
    {
        /// <summary>The sales order's Other field.</summary>
        public string ut()
        {
            return ((nsoftware.InQB.ESalesOrder)this).LookupCode("Other");
        }
    }
    public abstract class DepositComponentBase : IComponentHost { }
    public abstract class InvoiceComponentBase : IComponentHost { }
    public abstract class ItemComponentBase : IComponentHost { }
    public abstract class CheckComponentBase : CheckRet { }
    public abstract class CompanyComponentBase : CompanyRet { }
    public abstract class EmployeeComponentBase : IComponentHost { }
    public abstract class EstimateRecord : IComponentHost { }
    public abstract class InventoryBase : IComponentHost { }
    public abstract class PurchaseOrderBase2 : IComponentHost { }
    public abstract class ReceivePaymentBase2 : IComponentHost { }
    public abstract class SearchHostBase : IComponentHost { }
    public abstract class ItemGroupHostBase : IComponentHost { }
    public abstract class AddressBase : IComponentHost { }
    public abstract class ItemReceiptBase : ConnectionHost { }
    public abstract class JournalEntryBase : SessionHost { }
}
