/*
 * Retrieves any QuickBooks object by id through a generic EQBObject. Exec opens the connection and
 * calls DoAction first. Only when DoAction returns false does it build the lookup itself from id
 * and the two include flags. ProcessResponse then reports the result, and Info describes those
 * inputs.
 */
namespace MelmeTro.QbOps
{
	using System;
	using nsoftware.InQB;
	using QbXml.Transactions;

	/// <summary>
	/// Generic get, applicable to all objects in your Quickbooks account.
	/// /// </summary>
	public class Get : QBAction, RSBOperation
	{

		/// <summary>
		/// Generic get, applicable to all objects in your Quickbooks account.
		/// /// </summary>
		/// <param name="rsbContext"> the RSBContext of a request</param>
		/// <throws>RSBException </throws>
		public void Exec(RSBContext rsbContext)
		{

			EQBObject qbo = new EQBObject();
			// SetContext runs before anything else, and the calls below pass the inherited ctx
			// rather than the rsbContext parameter.
			this.SetContext(rsbContext);
      try
      {
        this.OpenQBConnection(ctx, qbo);

        // When DoAction returns true, no id is required and the code goes straight to
        // ProcessResponse.
        if (!DoAction(qbo))
  			{
          String id = rsbContext.GetInput("id");
          if (id == null || id.Equals(""))
          {
            throw new ProviderException("The id must be specified.");
          }

          LogAction(ctx, qbo);

	 		  // GetAsBool with a default of false means a missing or unset flag leaves line items
	 		  // out.
	 		  if(StringHelper.GetAsBool(rsbContext.GetInput("includelineitems"),false)) 
   		  {
   		    qbo.GetResolvedName("IncludeLineItems=True");
   		  }

  			if(StringHelper.GetAsBool(rsbContext.GetInput("includelinkedtxns"),false)) 
   			{
   		    qbo.GetResolvedName("IncludeLinkedTxns=True");
   			}
          qbo.SetLinked(id);
        }
        // Runs on both paths; there is no catch, so any exception reaches the caller unwrapped
        // after finally closes the connection.
        ProcessResponse("Object retrieved successfully.", qbo);
      }
      finally
      {
        this.CloseQBConnection(ctx, qbo);
      }
		}

		/// <returns> string </returns>
		public String Info()
		{
			InfoBuilder sb = new InfoBuilder();
			sb.Append("<rsb:info                          desc='Generic get, applicable to all objects in your Quickbooks account.'>");
			sb.Append(INPUT);
			sb.Append(NS);
			sb.Append(QBBasic);
			sb.Append("<rsb:input name=id                 desc='The id of the object to get.'/>");
			sb.Append("<rsb:input name=includelineitems   desc='Set it to true to include all line items in result.'/>");
			sb.Append("<rsb:input name=includelinkedtxns  desc='Set it to true to include all linked txns in result.'/>");
			sb.Append("<rsb:input  name=rawxml            desc='The raw xml to send to Quickbooks processor. If the rawxml is set, the other properties will be ignored and the output will be the unparsed response xml. ' />");
			sb.Append("<rsb:output name=output:*          desc='The output varies according to different objects.'/>");
			sb.Append("</rsb:info>");
			return sb.ToString();
		}
	}
}
