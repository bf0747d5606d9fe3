namespace MelmeTro.QbOps
{
  using System;
  using QbXml.Transactions;
  using nsoftware.InQB;

	/// <summary>
	/// Deletes a single VendorCredit from QuickBooks. 
	/// </summary>

	public class DeleteVendorCredit : VendorCreditBase, RSBOperation
	{
    
   /// <summary>
		/// Deletes a single VendorCredit from QuickBooks. 
		/// </summary>
		/// <param name="ctx"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext ctx)
		{
			// Declared outside the try so that the finally block can close it on any path.
			EVendorCredit qbVendorCredit = new EVendorCredit();
			
      // There is no catch here, unlike the other handlers. Exceptions leave this method as thrown,
      // unwrapped.
      try
			{
				OpenQBConnection(ctx, qbVendorCredit);
      
        // Prepare the query
        String id = ctx.GetInput("id");
        // Both null and the empty string are rejected. Whitespace such as " " passes through.
        if (id == null || id.Equals(""))
        {
          throw new ProviderException("Please enter the ID of the VendorCredit you want to delete.");
        }
        // Reached only with a non-empty id, because the check above throws first.
        qbVendorCredit.AK(id);
					
				LogRequest(ctx, qbVendorCredit);
          
        // Call DELETE
				qbVendorCredit.uC();
        
        // PushItem
        ctx.SetOutput("id", ctx.GetInput("id"));
        // Reached only if the delete call did not throw. The id comes straight from input.
        ctx.SetOutput("success", "true");
        ctx.PushItem();
			}
			finally
			{
				CloseQBConnection(ctx, qbVendorCredit);
			}

		} // end Exec
   
    /// <returns>String information for this operation</returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                   desc='Deletes a single VendorCredit from QuickBooks.'>");
			sb.Append(NS);
			sb.Append(QBBasic);
     	sb.Append("<input name=id              desc='VendorCredit ID. VendorCredit must exist in QuickBooks.' required=true/>");
			sb.Append("<output name=id             desc='ID of the deleted VendorCredit.' />");
			sb.Append("<output name=success        desc='Boolean indicating that the VendorCredit has been successfully deleted from QuickBooks.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}
