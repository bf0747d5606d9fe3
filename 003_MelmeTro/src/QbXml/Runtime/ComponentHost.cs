/*
 * Turns the reports a request object sends to its owner into that owner's event calls.
 * IComponentHost carries no members, so each extension method tests the host's runtime type
 * against the concrete components in turn and calls the handler that component uses for that kind
 * of report. The first matching case runs, and a host matching none, including null, does nothing.
 * Handler names differ from component to component and need not match the report kind, so the
 * mapping lives only in these switches. A new component must be added to each switch or its
 * reports are dropped.
 */
using nsoftware.InQB;

namespace QbXml.Transactions
{
    /// <summary>
    /// What a request object reports back to the component that owns it.
    /// </summary>
    internal interface IComponentHost
    {
    }

    /// <summary>
    /// Raises a request object's reports as the owning component's events. Every component has
    /// the same five events in the same order (error, SSL server certificate, SSL status, status,
    /// warning), each under its own name: NK is the error, ig the status text and Nt the
    /// warning. A host that is not a component ignores the reports.
    /// </summary>
    internal static class ComponentHostEvents
    {
        /// <summary>Warning with a code, such as 801 for a value that is ignored.</summary>
        public static void Nt(this IComponentHost host, int code, string message)
        {
            // Example: Nt(host, 801, text) with an EAccount host calls its OnProgress(801, text),
            // and with an ECheck it calls OnStatusEvent instead. A null host matches no type
            // pattern, so nothing is raised.
            switch (host)
            {
                case EAccount c: c.OnProgress(code, message); break;
                case EAdjustInventory c: c.OnProgress(code, message); break;
                case ECCCharge c: c.OnProgress(code, message); break;
                // From ECCCredit on, the handler names vary. Each line pairs a component with the
                // call that receives its warnings, and the same component appears in NK and ig
                // with different calls.
                case ECCCredit c: c.OnProgressChanged(code, message); break;
                case ECheck c: c.OnStatusEvent(code, message); break;
                case ECompany c: c.OnStatusEvent(code, message); break;
                case ECreditMemo c: c.OnIndexedStatusChanged(code, message); break;
                case ECustomer c: c.OnIndexedStatusChanged(code, message); break;
                case EDeposit c: c.OnItemChanged(code, message); break;
                case EEmployee c: c.OnItemChanged(code, message); break;
                case EEstimate c: c.OnItemNotified(code, message); break;
                case EInvoice c: c.OnFieldChanged(code, message); break;
                case EItem c: c.OnFieldChanged(code, message); break;
                case EItemReceipt c: c.OnProgress(code, message); break;
                case EJournalEntry c: c.OnProgress(code, message); break;
                case EPurchaseOrder c: c.NotifyLineItem(code, message); break;
                case EReceivePayment c: c.NotifyLineItem(code, message); break;
                case EQBObject c: c.NotifyCodeChanged(code, message); break;
                case ESalesOrder c: c.RaiseLineRemoved(code, message); break;
                case ESalesReceipt c: c.FireTransfer(code, message); break;
                case ETimeTracking c: c.FireTransfer(code, message); break;
                case EVendor c: c.FireTransfer(code, message); break;
                case EVendorCredit c: c.OnProgressEvent(code, message); break;
                case EBill c: c.RaiseFieldChanged(code, message); break;
                case EBillPayment c: c.RaisePaymentFieldChanged(code, message); break;
                case EObjSearch c: c.OnProgressChanged(code, message); break;
            }
        }

        /// <summary>Error with a code.</summary>
        public static void NK(this IComponentHost host, int code, string message)
        {
            // NK lists the same 26 components as Nt and ig plus EAddress and ELineItemGroups.
            // Those two therefore receive errors while their warnings and status texts are
            // dropped. As in every switch here, cases are tested top to bottom and the first
            // matching type wins.
            switch (host)
            {
                // Example: NK(host, code, text) on an EAccount calls OnError, but on an ECCCredit
                // it calls OnEntryUpdated, so the error handler must be read from each line, not
                // inferred from its name.
                case EAccount c: c.OnError(code, message); break;
                case EAdjustInventory c: c.OnError(code, message); break;
                case ECCCharge c: c.OnErrorInfo(code, message); break;
                case ECCCredit c: c.OnEntryUpdated(code, message); break;
                case ECheck c: c.OnRecordEvent(code, message); break;
                case ECompany c: c.OnRecordEvent(code, message); break;
                case ECreditMemo c: c.OnIndexedValueChanged(code, message); break;
                case ECustomer c: c.OnIndexedValueChanged(code, message); break;
                case EDeposit c: c.OnProgress(code, message); break;
                case EEmployee c: c.OnProgress(code, message); break;
                case EEstimate c: c.OnItemChanged(code, message); break;
                case EInvoice c: c.OnLineMessage(code, message); break;
                case EItem c: c.OnLineMessage(code, message); break;
                case EItemReceipt c: c.OnLineChanged(code, message); break;
                case EJournalEntry c: c.OnLineChanged(code, message); break;
                case EPurchaseOrder c: c.NotifyLineChanged(code, message); break;
                case EReceivePayment c: c.NotifyLineChanged(code, message); break;
                case EQBObject c: c.NotifyItemChanged(code, message); break;
                case ESalesOrder c: c.RaiseLineChanged(code, message); break;
                case ESalesReceipt c: c.FireError(code, message); break;
                case ETimeTracking c: c.FireError(code, message); break;
                case EVendor c: c.FireError(code, message); break;
                case EVendorCredit c: c.OnItemEvent(code, message); break;
                case EBill c: c.RaiseItemUpdated(code, message); break;
                case EBillPayment c: c.RaisePaymentItemUpdated(code, message); break;
                case EObjSearch c: c.OnItemFound(code, message); break;
                // These two cases exist only in NK.
                case EAddress c: c.OnError(code, message); break;
                case ELineItemGroups c: c.OnGroupChanged(code, message); break;
            }
        }

        /// <summary>Status text.</summary>
        public static void ig(this IComponentHost host, string message)
        {
            // ig passes only the text, with no code. For an EAccount it calls OnMessage, and for
            // an ECheck OnErrorEvent.
            switch (host)
            {
                case EAccount c: c.OnMessage(message); break;
                case EAdjustInventory c: c.OnMessage(message); break;
                case ECCCharge c: c.OnMessage(message); break;
                case ECCCredit c: c.OnErrorMessage(message); break;
                case ECheck c: c.OnErrorEvent(message); break;
                case ECompany c: c.OnErrorEvent(message); break;
                case ECreditMemo c: c.OnErrorMessage(message); break;
                case ECustomer c: c.OnErrorMessage(message); break;
                case EDeposit c: c.OnWarning(message); break;
                case EEmployee c: c.OnWarning(message); break;
                case EEstimate c: c.OnStatusB(message); break;
                case EInvoice c: c.OnWarning(message); break;
                case EItem c: c.OnWarning(message); break;
                case EItemReceipt c: c.OnWarning(message); break;
                case EJournalEntry c: c.OnWarning(message); break;
                case EPurchaseOrder c: c.NotifyStatus(message); break;
                case EReceivePayment c: c.NotifyStatus(message); break;
                case EQBObject c: c.NotifyDescriptionChanged(message); break;
                case ESalesOrder c: c.RaiseErrorChanged(message); break;
                case ESalesReceipt c: c.FireResponse(message); break;
                case ETimeTracking c: c.FireResponse(message); break;
                case EVendor c: c.FireResponse(message); break;
                case EVendorCredit c: c.OnErrorEvent(message); break;
                // EBill and EBillPayment use separate handler names in each switch, so each needs
                // its own case.
                case EBill c: c.RaiseNoticeReceived(message); break;
                case EBillPayment c: c.RaisePaymentNoticeReceived(message); break;
                case EObjSearch c: c.OnErrorRaised(message); break;
            }
        }
    }
}
