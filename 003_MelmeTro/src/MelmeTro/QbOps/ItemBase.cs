/*
 * Moves item data between request inputs, an EItem object and output rows for the item operations
 * built on QBBase. GetData copies named inputs onto the EItem, turns the type text into a numeric
 * priority, and then edits either its lines or, for a sales tax group (priority 11), its details,
 * according to the job type and each row's item_behavior. UpdateCustomFields adds custom field
 * pairs between two ApplyTemplate calls. PushItem logs the response, then LoadItem and
 * LoadItemLineItem copy the EItem back to outputs and push either one row per item or one row per
 * line. LogRequest and LogResponse append timestamped entries when a logfile input is given, and
 * InItemInfo and OutItemInfo describe the accepted inputs and produced outputs.
 */
using System;
using System.Data;
using System.Data.Common;
using QbXml.Transactions;
using nsoftware.InQB;

namespace MelmeTro.QbOps
{
	/// <summary>
	/// Declares no fields of its own; GetJobType, ParseCustomField and OutCustomField are used
	/// unqualified and come from the QBBase chain, so the job type decides how GetData treats line
	/// rows.
	/// </summary>
	public class ItemBase : QBBase
	{
        /// <summary>
        /// "Helper" function to get item data.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
		protected internal void GetData(RSBContext ctx, EItem item)
		{
			// The whole body sits in one try, so any failure here, including a null item_behavior
			// on an update row or a failing EItem call, reaches the caller as a ProviderException
			// wrapping the original exception.
			try
			{
				String type;
				// The type input must be non-empty to change the priority. It is lower-cased
				// first, so "Service" and "SERVICE" both match, and a word that matches none of
				// the thirteen names leaves the existing priority unchanged.
				if(!StringHelper.IsNullOrEmpty(ctx.GetInput("type")))
				{
					type = ctx.GetInput("type").ToLower();
					if(type != null)
					{
						// The numbers run 0 to 12, and LoadItem maps them back to display names,
						// so "inventoryassembly" becomes 9 here and comes back out as
						// "InventoryAssembly".
						if (type.Equals("unknown")) item.SetPriority(0);
						else if (type.Equals("service")) item.SetPriority(1);
						else if (type.Equals("inventory")) item.SetPriority(2);
						else if (type.Equals("noninventory")) item.SetPriority(3);
						else if (type.Equals("payment")) item.SetPriority(4);
						else if (type.Equals("discount")) item.SetPriority(5);
						else if (type.Equals("salestax")) item.SetPriority(6);
						else if (type.Equals("subtotal")) item.SetPriority(7);
						else if (type.Equals("othercharge")) item.SetPriority(8);
						else if (type.Equals("inventoryassembly")) item.SetPriority(9);
						else if (type.Equals("group")) item.SetPriority(10);
						else if (type.Equals("salestaxgroup")) item.SetPriority(11);
						else if (type.Equals("fixedasset")) item.SetPriority(12);
					}
				}

				// The value is stored as lower-cased text, for example "IsActive=true". LoadItem
				// turns only "0" and "1" into false and true and passes any other text through, so
				// an input of "True" comes back out as "true".
				if(!StringHelper.IsNullOrEmpty(ctx.GetInput("isactive")))
				{
                    item.ConvertText("IsActive=" + ctx.GetInput("isactive").ToLower());
				}

                if (!StringHelper.IsNullOrEmpty(ctx.GetInput("istaxincluded")))
				{
					// GetAsBool falls back to false, so text it cannot read is stored as
					// TaxIncluded=0. LoadItem outputs the raw stored text, so this field reads
					// back as "1" or "0" rather than true or false.
					item.ConvertText(StringHelper.GetAsBool(ctx.GetInput("istaxincluded"), false)?"TaxIncluded=1":"TaxIncluded=0");
				}

				// From here on each key is checked only for null, so an empty string is still
				// passed to its setter or to ConvertText. Only type, isactive and istaxincluded
				// above require a non-empty value.
				if(ctx.GetInput("name") != null)
				{
					item.SetCategory(ctx.GetInput("name"));
				}

				if(ctx.GetInput("description") != null)
				{
					item.SetBarcode(ctx.GetInput("description"));
				}

				if(ctx.GetInput("parentname") != null)
				{
					item.SetDisplayName(ctx.GetInput("parentname"));
				}

				if(ctx.GetInput("parentid") != null)
				{
					item.SetOwner(ctx.GetInput("parentid"));
				}

				if(ctx.GetInput("account") != null)
				{
					item.SetCode(ctx.GetInput("account"));
				}

				if(ctx.GetInput("accountid") != null)
				{
					item.SetDescription(ctx.GetInput("accountid"));
				}

				if(ctx.GetInput("datesold") != null)
				{
					item.SetGroup(ctx.GetInput("datesold"));
				}

				if(ctx.GetInput("price") != null)
				{
					item.SetAlias(ctx.GetInput("price"));
				}

				if(ctx.GetInput("pricepercent") != null)
				{
					item.SetModel(ctx.GetInput("pricepercent"));
				}

				if(ctx.GetInput("taxcode") != null)
				{
					item.SetCustomField(ctx.GetInput("taxcode"));
				}

				if(ctx.GetInput("taxcodeid") != null)
				{
					item.SetTags(ctx.GetInput("taxcodeid"));
				}

				// ConvertText is called with Key=value text to store a value and with the bare key
				// to read it. The keys written here are the same ones LoadItem reads, and the
				// value is passed unchanged, not lower-cased as isactive is.
				if(ctx.GetInput("purchasetaxcode") != null)
				{
					item.ConvertText("PurchaseTaxCodeName=" + ctx.GetInput("purchasetaxcode"));
				}

				if(ctx.GetInput("purchasetaxcodeid") != null)
				{
					item.ConvertText("PurchaseTaxCodeId=" + ctx.GetInput("purchasetaxcodeid"));
				}

				if(ctx.GetInput("purchasecost") != null)
				{
					item.SetHeight(ctx.GetInput("purchasecost"));
				}

				if(ctx.GetInput("purchasedate") != null)
				{
					item.SetDepth(ctx.GetInput("purchasedate"));
				}

				if(ctx.GetInput("purchasedescription") != null)
				{
					item.SetColor(ctx.GetInput("purchasedescription"));
				}

				if(ctx.GetInput("expenseaccount") != null)
				{
					item.SetMaterial(ctx.GetInput("expenseaccount"));
				}

				if(ctx.GetInput("expenseaccountid") != null)
				{
					item.SetSize(ctx.GetInput("expenseaccountid"));
				}

				if(ctx.GetInput("preferredvendor") != null)
				{
					item.SetBrand(ctx.GetInput("preferredvendor"));
				}

				if(ctx.GetInput("preferredvendorid") != null)
				{
					item.SetFinish(ctx.GetInput("preferredvendorid"));
				}

				if(ctx.GetInput("COGSaccount") != null)
				{
					item.SetWidth(ctx.GetInput("COGSaccount"));
				}

				if(ctx.GetInput("COGSaccountid") != null)
				{
					item.SetLength(ctx.GetInput("COGSaccountid"));
				}

				if(ctx.GetInput("assetaccount") != null)
				{
					item.SetVolume(ctx.GetInput("assetaccount"));
				}

				if(ctx.GetInput("assetaccountid") != null)
				{
					item.SetWeight(ctx.GetInput("assetaccountid"));
				}

				if(ctx.GetInput("quantityonhand") != null)
				{
					item.SetSku(ctx.GetInput("quantityonhand"));
				}

				if(ctx.GetInput("reorderpoint") != null)
				{
					item.SetUnit(ctx.GetInput("reorderpoint"));
				}

				if(ctx.GetInput("inventorydate") != null)
				{
					// LoadItem emits inventorydate only when the stored text is non-empty, so an
					// empty input here is absent from the output rather than blank.
					item.ConvertText("InventoryDate=" + ctx.GetInput("inventorydate"));
				}

				if(ctx.GetInput("partnumber") != null)
				{
					item.ConvertText("PartNumber=" + ctx.GetInput("partnumber"));
				}

				if(ctx.GetInput("paymentmethodname") != null)
				{
					item.ConvertText("PaymentMethodName=" + ctx.GetInput("paymentmethodname"));
				}

				if(ctx.GetInput("paymentmethodid") != null)
				{
					item.ConvertText("PaymentMethodId=" + ctx.GetInput("paymentmethodid"));
				}

				if(ctx.GetInput("taxrate") != null)
				{
					item.ConvertText("TaxRate=" + ctx.GetInput("taxrate"));
				}

				if(ctx.GetInput("taxvendorname") != null)
				{
					item.ConvertText("TaxVendorName=" + ctx.GetInput("taxvendorname"));
				}

				if(ctx.GetInput("taxvendorid") != null)
				{
					item.ConvertText("TaxVendorId=" + ctx.GetInput("taxvendorid"));
				}

				if(ctx.GetInput("specialitemtype") != null)
				{
					item.ConvertText("SpecialItemType=" + ctx.GetInput("specialitemtype"));
				}

				if(ctx.GetInput("assetacquiredas") != null)
				{
					item.ConvertText("AssetAcquiredAs=" + ctx.GetInput("assetacquiredas"));
				}

				if(ctx.GetInput("vendororpayeename") != null)
				{
					item.ConvertText("VendorOrPayeeName=" + ctx.GetInput("vendororpayeename"));
				}

				if(ctx.GetInput("salesexpense") != null)
				{
					item.ConvertText("SalesExpense=" + ctx.GetInput("salesexpense"));
				}

				if(ctx.GetInput("assetdescription") != null)
				{
					item.ConvertText("AssetDescription=" + ctx.GetInput("assetdescription"));
				}

				if(ctx.GetInput("assetlocation") != null)
				{
					item.ConvertText("AssetLocation=" + ctx.GetInput("assetlocation"));
				}

				if(ctx.GetInput("assetponumber") != null)
				{
					item.ConvertText("AssetPONumber=" + ctx.GetInput("assetponumber"));
				}

				if(ctx.GetInput("assetserialnumber") != null)
				{
					item.ConvertText("AssetSerialNumber=" + ctx.GetInput("assetserialnumber"));
				}

				if(ctx.GetInput("assetwarrantyexpires") != null)
				{
					item.ConvertText("AssetWarrantyExpires=" + ctx.GetInput("assetwarrantyexpires"));
				}

				if(ctx.GetInput("assetnotes") != null)
				{
					item.ConvertText("AssetNotes=" + ctx.GetInput("assetnotes"));
				}

				if(ctx.GetInput("assetnumber") != null)
				{
					item.ConvertText("AssetNumber=" + ctx.GetInput("assetnumber"));
				}

				if(ctx.GetInput("assetcostbasis") != null)
				{
					item.ConvertText("AssetCostBasis=" + ctx.GetInput("assetcostbasis"));
				}

				if(ctx.GetInput("assetdepreciation") != null)
				{
					item.ConvertText("AssetDepreciation=" + ctx.GetInput("assetdepreciation"));
				}

				if(ctx.GetInput("assetbookvalue") != null)
				{
					item.ConvertText("AssetBookValue=" + ctx.GetInput("assetbookvalue"));
				}

				// The input key unitofmeasure is stored under UnitOfMeasureName; LoadItem reads
				// that key back into the same unitofmeasure output.
				if(ctx.GetInput("unitofmeasure") != null)
				{
					item.ConvertText("UnitOfMeasureName=" + ctx.GetInput("unitofmeasure"));
				}

				if(ctx.GetInput("unitofmeasureid") != null)
				{
					item.ConvertText("UnitOfMeasureId=" + ctx.GetInput("unitofmeasureid"));
				}

				if(ctx.GetInput("totalvalue") != null)
				{
					item.SetTaxCategory(ctx.GetInput("totalvalue"));
				}

				// Both line branches use the larger of the two counts, so a row that has only an
				// id or only a name is still processed. For example, 3 ids and 2 names give 3
				// rows. The quantity and behavior counts are not considered.
				int idCount = ctx.GetInputCount("lineitemid"),
					nameCount = ctx.GetInputCount("lineitemname"),
					count = (idCount > nameCount) ? idCount : nameCount;

				// This choice picks between the line branch and the detail branch. An explicit
				// type input wins; without one, an item whose priority is already 11 still goes to
				// the detail branch.
				String Type = "";
				if (!StringHelper.IsNullOrEmpty(ctx.GetInput("type"))) Type = ctx.GetInput("type").ToLower();
				else if (item.GetPriority() == 11) Type = "salestaxgroup";

				Type = Type.ToLower();
				if(!Type.Equals("salestaxgroup"))
				{
					// Only a format import clears the existing lines, so an import replaces every
					// line while an update edits the current lines in place.
					if(GetJobType() == JobType.jtFormatImport) item.ClearLines();
					// Each pass handles input row i, whose values are read by index from the
					// repeated lineitem keys.
					for(int i=0; i<count; i++)
					{
						// An update row needs an item_behavior value, because behavior.Equals on
						// null throws and the call ends in ProviderException.
						String id		= ctx.GetInput("lineitemid",i),
							name		= ctx.GetInput("lineitemname",i),
							quantity	= ctx.GetInput("lineitemquantity",i),
							behavior	= ctx.GetInput("item_behavior",i);

						// By default input row i targets line i. ADD and UPDATE move the target;
						// DELETE removes the line whose label matches the id, else this index.
						int currGrpIdx=i;
						if(GetJobType() == JobType.jtFormatImport)
							item.AddLine();
						else if(GetJobType() == JobType.jtUpdate)
						{
							// Behavior text is compared case-sensitively, so "delete" or "add"
							// matches no branch and the row simply updates line i.
							if(behavior.Equals("DELETE"))
							{
								// Line labels are matched against the row's id. If no label
								// matches, the target stays at i, so DELETE with an unknown id
								// removes the line at the row's own position.
								for(int j=0;j<item.GetLineCount();j++)
								{
									if(item.GetLineLabel(j).Equals(id))
									{
										currGrpIdx = j;
										break;
									}
								}
								// The continue skips the setters below, so a deleted row writes
								// nothing even if it carries a name or a quantity.
								item.RemoveLine(currGrpIdx);
								continue;
							}
							else if(behavior.Equals("ADD"))
							{
								// The target is the line count taken before AddLine. With 3
								// existing lines, the setters below write to index 3.
								currGrpIdx = item.GetLineCount();
								item.AddLine();								
							}
							else if(behavior.Equals("UPDATE"))
							{
								for(int j=0;j<item.GetLineCount();j++)
								{
									if(item.GetLineLabel(j).Equals(id))
									{
										currGrpIdx = j;
										break;
									}
								}
							}
						}

						// Each setter runs only for a non-empty value, so an UPDATE row with an
						// empty name or quantity leaves that part of the line as it was.
						if(!StringHelper.IsNullOrEmpty(id))
							item.SetLineLabel(currGrpIdx, id);

						if(!StringHelper.IsNullOrEmpty(name))
							item.SetLineValue(currGrpIdx, name);

						if(!StringHelper.IsNullOrEmpty(quantity))
							item.SetLineUnit(currGrpIdx, quantity);
					}
				}
				else
				{
					// This branch handles sales tax groups and mirrors the line branch on the
					// item's details. Details carry only a name and a value, so no quantity is
					// read, and again only a format import clears the existing entries.
					if(GetJobType() == JobType.jtFormatImport) item.ClearDetails();
					for(int i=0; i<count; i++)
					{
						String id		= ctx.GetInput("lineitemid",i),
							name		= ctx.GetInput("lineitemname",i),
							behavior	= ctx.GetInput("item_behavior",i);

						// The target index starts at the row number, just as in the line branch.
						int currGrpIdx = i;
						if(GetJobType() == JobType.jtFormatImport)
							item.AddDetail();
						else if(GetJobType() == JobType.jtUpdate)
						{
							// Behavior needs the same non-null, case-sensitive value here; an
							// unmatched id again removes the detail at index i.
							if(behavior.Equals("DELETE"))
							{
								for(int j=0;j<item.GetDetailCount();j++)
								{
									if(item.GetDetailName(j).Equals(id))
									{
										currGrpIdx = j;
										break;
									}
								}
								item.RemoveDetail(currGrpIdx);
								continue;
							}
							else if(behavior.Equals("ADD"))
							{
								// The detail count before AddDetail becomes the index the setters
								// below write to.
								currGrpIdx = item.GetDetailCount();
								item.AddDetail();
							}
							else if(behavior.Equals("UPDATE"))
							{
								// Matching uses GetDetailName against the row's id, and an
								// unmatched id falls back to index i.
								for(int j=0;j<item.GetDetailCount();j++)
								{
									if(item.GetDetailName(j).Equals(id))
									{
										currGrpIdx = j;
										break;
									}
								}
							}
						}

						// Empty ids and names are skipped, so an UPDATE row can change the value
						// alone.
						if(!StringHelper.IsNullOrEmpty(id))
							item.SetDetailName(currGrpIdx, id);

						if(!StringHelper.IsNullOrEmpty(name))
							item.SetDetailValue(currGrpIdx, name);
					}
				}
			}
            catch (Exception ex)
            {
                // The original exception is kept as the inner cause, so the provider layer sees
                // one exception type from this method.
                throw new ProviderException(ex);
            }
		}

        /// <summary>
        /// Update CustomField data using EItem and input data.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
		protected internal void UpdateCustomFields(RSBContext ctx, EItem item)
		{
			// Unlike GetData, this method has no try, so failures from the context or the EItem
			// propagate unwrapped.
			int count = ctx.GetInputCount("customfield_name");
			bool hasCustomFields = false;
            if (count > 0)
            {
                // The first ApplyTemplate runs, with the same GetRemarks value that LoadItem
                // outputs as id, whenever any customfield_name key is present, even if every name
                // turns out to be empty.
                item.ApplyTemplate(item.GetRemarks());
            }
			for(int i=0;i<count;i++)
			{
				string name = ctx.GetInput("customfield_name",i);

				// Rows with an empty name are skipped. For example, names "Color", "" and "Size"
				// with values "Red", "x" and null add only Color and Size.
				if(!StringHelper.IsNullOrEmpty(name))
				{

					string value = ctx.GetInput("customfield_value",i);
					// A missing value becomes an empty string, so in that example Size is added
					// with "".
					value = value!=null?value:"";
					
					item.AddField(name, value);
					hasCustomFields = true;
				}
			}
            // The second ApplyTemplate runs only if at least one field was added; with all names
            // empty, only the first call happens.
            if (hasCustomFields)
            {
                item.ApplyTemplate(item.GetRemarks());
            }
		}

        /// <summary>
        /// Stream an item back to the Connector Bus.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
        protected internal void PushItem(RSBContext ctx, EItem item)
        {
            // An empty counter is passed, so rows@next gets "" when the caller does not group
            // rows.
            PushItem(ctx, item, "");
        }

        /// <summary>
        /// Stream an item back to the Connector Bus.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
        /// <param name="outCounter">If outputtable table, rows that can be pushed at the same time will have the same value.</param>
		protected internal void PushItem(RSBContext ctx, EItem item, string outCounter)
        {
            try
            {
                // The response is logged before any output is set, so the log entry is written
                // even if loading or pushing then fails.
                LogResponse(ctx, item);
                string outputItem = ctx.GetInput("outputitem");
                // The comparison is case-sensitive, so only the exact text "lineitem" selects one
                // row per line.
                if (!StringHelper.IsNullOrEmpty(outputItem) && outputItem.Equals("lineitem"))
                {
                    // In this mode rows are pushed only from LoadItemLineItem, so an item with no
                    // lines or details pushes nothing, and the single item row below is skipped.
                    LoadItemLineItem(ctx, item, true, outCounter);
                    return;
                }

                // Item fields are set first, then the line values with Push false, so they all
                // land in the same output row before the one PushItem call.
                LoadItem(ctx, item);
                LoadItemLineItem(ctx, item, false, outCounter);
                // Rows with the same rows@next value belong to the same group; the value is the
                // caller's outCounter passed through unchanged.
                ctx.SetOutput("rows@next", outCounter);
                ctx.PushItem();
            }
            catch (Exception ex)
            {
                throw new ProviderException(ex);
            }
		}

        /// <summary>
        /// Copy EItem data to RSBContext object.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
        private void LoadItem(RSBContext ctx, EItem item)
		{
			// The id comes from GetRemarks, the same value UpdateCustomFields passes to
			// ApplyTemplate.
			ctx.SetOutput("id",item.GetRemarks());
			ctx.SetOutput("parentname",item.GetCategory());
			ctx.SetOutput("parentid",item.GetOwner());
			ctx.SetOutput("name",item.GetTaxCategory());
            ctx.SetOutput("fullname", item.ConvertText("FullName"));
			ctx.SetOutput("description",item.GetBarcode());

			// This reverses the priority numbers that GetData assigns. Any other number sets no
			// type output at all.
			switch(item.GetPriority())
			{
				case 5:
					ctx.SetOutput("type","Discount");
					break;
				case 12:
					ctx.SetOutput("type","FixedAsset");
					break;
                case 10:
					ctx.SetOutput("type","Group");
					break;
				case 2:
					ctx.SetOutput("type","Inventory");
					break;
				case 9:
					ctx.SetOutput("type","InventoryAssembly");
					break;
				case 3:
					ctx.SetOutput("type","NonInventory");
					break;
				case 8:
					ctx.SetOutput("type","OtherCharge");
					break;
				case 4:
					ctx.SetOutput("type","Payment");
					break;
				case 6:
					ctx.SetOutput("type","SalesTax");
					break;
				case 11:
					ctx.SetOutput("type","SalesTaxGroup");
					break;
				case 1:
					ctx.SetOutput("type","Service");
					break;
				case 7:
					ctx.SetOutput("type","SubTotal");
					break;
				case 0:
					ctx.SetOutput("type","Unknown");
					break;
			}

			// A null price becomes an empty string, so price is always present in the output.
			ctx.SetOutput("price",item.GetAlias()!=null?item.GetAlias():"");

			// datesold is set only when non-empty, so it is omitted rather than blank.
			if(!StringHelper.IsNullOrEmpty(item.GetGroup()))
			{
				ctx.SetOutput("datesold",item.GetGroup());
			}

			ctx.SetOutput("account",item.GetCode());
			ctx.SetOutput("accountid",item.GetPrimaryKey());
			ctx.SetOutput("taxcode",item.GetCustomField());
			ctx.SetOutput("taxcodeid",item.GetTags());
            ctx.SetOutput("purchasetaxcode", item.ConvertText("PurchaseTaxCodeName"));
            ctx.SetOutput("purchasetaxcodeid", item.ConvertText("PurchaseTaxCodeId"));

			// IsActive text "0" and "1" become false and true. Other text, such as the lower-cased
			// value GetData stores, is passed through, and a null value becomes "".
			if("0".Equals(item.ConvertText("IsActive")))
                ctx.SetOutput("isactive", "false");
            else if ("1".Equals(item.ConvertText("IsActive")))
                ctx.SetOutput("isactive", "true");
            else
                ctx.SetOutput("isactive", item.ConvertText("IsActive") ?? "");

            // TaxIncluded is output as stored, "1" or "0" after GetData, with null becoming "".
            ctx.SetOutput("istaxincluded", item.ConvertText("TaxIncluded") ?? "");
			// A null InventoryAverageCost becomes "", so averagecost is always present.
			ctx.SetOutput("averagecost",item.ConvertText("InventoryAverageCost") != null?item.ConvertText("InventoryAverageCost"):"");
			ctx.SetOutput("purchasecost",item.GetHeight());
			ctx.SetOutput("purchasedate",item.GetDepth());
			ctx.SetOutput("purchasedescription",item.GetColor());
			ctx.SetOutput("assetaccount", item.GetVolume());
			ctx.SetOutput("assetaccountid", item.GetWeight());
			ctx.SetOutput("COGSaccount", item.GetWidth());
			ctx.SetOutput("COGSaccountid", item.GetLength());
			ctx.SetOutput("expenseaccount",item.GetMaterial());
			ctx.SetOutput("expenseaccountid",item.GetSize());
			ctx.SetOutput("preferredvendor",item.GetBrand());
			ctx.SetOutput("preferredvendorid", item.GetFinish());
			ctx.SetOutput("quantityonhand",item.GetSku());
			ctx.SetOutput("reorderpoint",item.GetUnit());
			ctx.SetOutput("pricepercent",item.GetModel());

			// These two values are only read here; GetData has no input that sets them.
			ctx.SetOutput("quantityonorder", item.ConvertText("InventoryQuantityOnOrder"));
			ctx.SetOutput("quantityonsalesorder", item.ConvertText("InventoryQuantityOnSalesOrder"));

			// Like datesold, inventorydate, timecreated and timemodified are set only when
			// non-empty.
			if(!StringHelper.IsNullOrEmpty(item.ConvertText("InventoryDate")))
			{
                ctx.SetOutput("inventorydate", item.ConvertText("InventoryDate"));
			}

            ctx.SetOutput("partnumber", item.ConvertText("PartNumber"));
            ctx.SetOutput("paymentmethodname", item.ConvertText("PaymentMethodName"));
            ctx.SetOutput("paymentmethodid", item.ConvertText("PaymentMethodId"));
            ctx.SetOutput("taxrate", item.ConvertText("TaxRate"));
            ctx.SetOutput("taxvendorname", item.ConvertText("TaxVendorName"));
            ctx.SetOutput("taxvendorid", item.ConvertText("TaxVendorId"));
            ctx.SetOutput("specialitemtype", item.ConvertText("SpecialItemType"));
            ctx.SetOutput("assetacquiredas", item.ConvertText("AssetAcquiredAs"));
            ctx.SetOutput("vendororpayeename", item.ConvertText("VendorOrPayeeName"));
            ctx.SetOutput("salesexpense", item.ConvertText("SalesExpense"));
            ctx.SetOutput("assetdescription", item.ConvertText("AssetDescription"));
            ctx.SetOutput("assetlocation", item.ConvertText("AssetLocation"));
            ctx.SetOutput("assetponumber", item.ConvertText("AssetPONumber"));
            ctx.SetOutput("assetserialnumber", item.ConvertText("AssetSerialNumber"));
            ctx.SetOutput("assetwarrantyexpires", item.ConvertText("AssetWarrantyExpires"));
            ctx.SetOutput("assetnotes", item.ConvertText("AssetNotes"));
            ctx.SetOutput("assetnumber", item.ConvertText("AssetNumber"));
            ctx.SetOutput("assetcostbasis", item.ConvertText("AssetCostBasis"));
            ctx.SetOutput("assetdepreciation", item.ConvertText("AssetDepreciation"));
            ctx.SetOutput("assetbookvalue", item.ConvertText("AssetBookValue"));
            ctx.SetOutput("unitofmeasure", item.ConvertText("UnitOfMeasureName"));
            ctx.SetOutput("unitofmeasureid", item.ConvertText("UnitOfMeasureId"));
			
			// editsequence and sublevel are set unconditionally, with whatever ConvertText
			// returns.
			ctx.SetOutput("editsequence", item.ConvertText("EditSequence"));
			ctx.SetOutput("sublevel", item.ConvertText("Sublevel"));

			if(!StringHelper.IsNullOrEmpty(item.ConvertText("TimeCreated")))
			{
                ctx.SetOutput("timecreated", item.ConvertText("TimeCreated"));
			}

			if(!StringHelper.IsNullOrEmpty(item.ConvertText("TimeModified")))
			{
                ctx.SetOutput("timemodified", item.ConvertText("TimeModified"));
			}


			// itemcount is taken from GetLineCount for every type, including a sales tax group
			// whose entries are held as details. After it, custom fields are parsed from the
			// GetNote text, which is the same text LogResponse writes to the log.
			int count = item.GetLineCount();
			ctx.SetOutput("itemcount", ""+count);
			
			// Load Customfields
			ParseCustomField(ctx, item.GetNote());

		}
		
        /// <summary>
        /// Copy EItem's line item data to RSBContext object.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="item">EItem object</param>
        /// <param name="Push">Indicates whether or not this method should push the output back to the Connector Bus.</param>
        /// <param name="i">If the output table is outputtable, rows with the same values can be pushed together.</param>
		private void LoadItemLineItem(RSBContext ctx, EItem item, bool Push, string i)
        {
			// Priority 11 is the number GetData gives "salestaxgroup", so this reads the same
			// detail collection that GetData edits for those items.
			if(item.GetPriority() == 11)
			{
				for(int j=0;j<item.GetDetailCount();j++)
				{
					// Detail rows carry an id and a name but no quantity.
					ctx.SetOutput("lineitemid#",item.GetDetailName(j));
					ctx.SetOutput("lineitemname#",item.GetDetailValue(j));
					if(Push)
					{
						// With Push set, LoadItem runs again for every line, so each pushed row
						// carries all item fields and custom fields plus that line's values. For
						// example, an item with 3 lines pushes 3 full rows sharing the rows@next
						// value i.
						LoadItem(ctx, item);
						ctx.SetOutput("rows@next", i); 
						ctx.PushItem();
					}
				}
			}
			else
			{
				// Ordinary items emit each line's label, value and unit as the id, name and
				// quantity outputs.
				for(int j=0;j<item.GetLineCount();j++)
				{
					ctx.SetOutput("lineitemid#",item.GetLineLabel(j));
					ctx.SetOutput("lineitemname#",item.GetLineValue(j));
					ctx.SetOutput("lineitemquantity#",item.GetLineUnit(j));
					// Without Push, the loop only sets the repeated outputs, and the caller pushes
					// once after it.
					if(Push)
					{
						LoadItem(ctx, item);
						ctx.SetOutput("rows@next",i); 
						ctx.PushItem();
					}
				}
			}
		}
		
        /// <summary>
        /// Log request to the logfile.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="eobj">EItem object</param>
		protected internal void LogRequest(RSBContext ctx, EItem eobj)
		{
			// Nothing is logged unless a non-empty logfile input is given.
			String logfile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logfile))
			{
				String verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity)) 
				{
					// An empty or missing verbosity is written as "2".
					verbosity = "2";
				}
				String ts = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

				// Each entry starts on a new line with the timestamp and verbosity separated by
				// tabs. For example, an update writes the timestamp, a tab, "2", a tab, then
				// "Update request:" and the item's description text.
				String entry = "\r\n" + ts + "\t" + verbosity + "\t";
				// Updates and format imports log the item's description text; any other job type
				// logs only the runtime type name followed by "request sent".
				if (GetJobType() == JobType.jtUpdate)
				{
					entry += "Update request:\r\n" + eobj.GetDescriptionText() + "\r\n";
				}
				else if (GetJobType() == JobType.jtFormatImport)
				{
					entry += "Add request:\r\n" + eobj.GetDescriptionText() + "\r\n";
				}
				else
				{
					entry += StringHelper.GetTypeName(this) + " request sent\r\n";
				}
				// The log is written through StringHelper.LogToFile, which also receives the
				// context.
				StringHelper.LogToFile(ctx,entry,logfile);
			}
		}

        /// <summary>
        /// Log response to the logfile.
        /// </summary>
        /// <param name="ctx">RSBContext object</param>
        /// <param name="eobj">EItem object</param>
        protected internal void LogResponse(RSBContext ctx, EItem eobj)
		{
			// The response entry uses the same logfile and verbosity rules as LogRequest.
			String logfile = ctx.GetInput("logfile");
			if (!StringHelper.IsNullOrEmpty(logfile))
			{
				String verbosity = ctx.GetInput("verbosity");
				if (StringHelper.IsNullOrEmpty(verbosity)) 
				{
					verbosity = "2";
				}
				String ts = StringHelper.FormatDate(StringHelper.GetCurrentDateTime(), StringHelper.LogTimeFormat);

				// The logged body is GetNote, the same text LoadItem hands to ParseCustomField,
				// followed by a line break.
				StringHelper.LogToFile(ctx,"\r\n" + ts + "\t" + verbosity + "\t[Response]\r\n" + eobj.GetNote() + "\r\n",logfile);
			}
		}

        /// <summary>
        /// Describes the inputs as one markup string. Names ending in # are the repeated per-row
        /// keys that GetData reads by index (lineitemid, lineitemname, lineitemquantity,
        /// item_behavior), and the ADD, DELETE and UPDATE values match the case-sensitive checks
        /// there.
        /// </summary>
        public static string InItemInfo = 
			"<input name=isactive                  desc='Boolean indicating whether this item is active or not.' />" +
			"<input name=istaxincluded             desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
			"<input name=parentname                desc='The Parent name of the item if this item is a subitem.'/>" +
			"<input name=datesold                  desc='Indicates Date asset was sold.'/>" +
			"<input name=totalvalue                desc='The total value of this inventory item.'/>" +
			"<input name=pricepercent              desc='A price percent for this item.'/>" +
			"<input name=description               desc='A description of the item.'/>" +
			"<input name=price                     desc='The price for the item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
			"<input name=taxcode                   desc='Whether this item is taxable (TAX or NON).'/>" +
			"<input name=taxcodeid                 desc='Whether this item is taxable (TAX or NON).'/>" +
			"<input name=purchasetaxcode           desc='This is a reference to a purchase tax code predefined within QuickBooks. Only available in international versions of QuickBooks.'/>" +
			"<input name=purchasetaxcodeid         desc='This is a reference to a purchase tax code predefined within QuickBooks. Only available in international versions of QuickBooks.'/>" +
			"<input name=purchasecost              desc='Purchase cost for this item. Enter in the form of dollars and cents (i.e. 1.00).'/>" +
			"<input name=purchasedescription       desc='Purchase description for this item.'/>" +
			"<input name=purchasedate              desc='Indicates Date asset was purchased.'/>" +
			"<input name=expenseaccount            desc='Expense account for this item.'/>" +
			"<input name=preferredvendor           desc='Preferred vendor for this item.'/>" +
			"<input name=quantityonhand            desc='Quantity in stock for this item (if this is an inventory item).'/>" +
			"<input name=reorderpoint              desc='Quantity that the user will get reminded to reorder this item (if this is an inventory item).'/>" +
            "<input name=partnumber                desc='The manufacturer&apos;s Part Number for the Item. This property requires QBXML Version 7.0 or higher and is only applicable to Inventory and Non-Inventory item types.'/>" +
			"<input name=inventorydate             desc='The date when the item was converted into an inventory item.'/>" +
			"<input name=paymentmethodname         desc='The method of payment, i.e., Check, Credit Card, etc.'/>" +
			"<input name=paymentmethodid           desc='The method of payment, i.e., Check, Credit Card, etc.'/>" +
			"<input name=taxrate                   desc='The percentage rate of tax.'/>" +
			"<input name=taxvendorname             desc='The VENDOR or tax agency to whom taxes are due.'/>" +
			"<input name=taxvendorid               desc='The VENDOR or tax agency to whom taxes are due.'/>" +
			"<input name=specialitemtype           desc='The type of the item when Item Type is Unknown. Calling Add on such an item will result in an error, however Get or GetByName can get any item without causing an error.'/>" +
			"<input name=assetacquiredas           desc='Indicates whether this item was new or used when the business acquired it. If AssetAcquiredAs is left blank, it will not be sent in the request.' values='New,Old'/>" +
			"<input name=vendororpayeename         desc='Name of the vendor from whom this asset was purchased.'/>" +
			"<input name=salesexpense              desc='Any expenses that were incurred during the sale of a fixed asset. This is only applicable if the asset has been sold. '/>" +
			"<input name=assetdescription          desc='Description of the asset.'/>" +
			"<input name=assetlocation             desc='Where the asset is located or has been placed into service.'/>" +
			"<input name=assetponumber             desc='The purchase order number associated with this asset.'/>" +
			"<input name=assetserialnumber         desc='The serial number of the asset.'/>" +
			"<input name=assetwarrantyexpires      desc='The date when the warranty for this asset expires.'/>" +
			"<input name=assetnotes                desc='Additional information about the asset.'/>" +
			"<input name=assetnumber               desc='The number used by the QuickBooks Fixed Asset Manager to identify this asset.'/>" +
			"<input name=assetcostbasis            desc='The total cost of the fixed asset. This can include the cost of improvements or repairs. This amount is used to figure depreciation.'/>" +
			"<input name=assetdepreciation          desc='The amount the fixed asset has lost in value since it was purchased, as of the end of the year.'/>" +
			"<input name=assetbookvalue            desc='A reasonable estimate of the sales value of the fixed asset, as of the end of the year.'/>" +
			"<input name=unitofmeasure             desc='Name of the units that the item is measured in. Requires QBXML Version 7.0 or higher.'/>" +
			"<input name=unitofmeasureid           desc='Id of the units that the item is measured in. Requires QBXML Version 7.0 or higher.'/>" +
			"<input name=lineitemid#               desc='Id of the Line Item.' />"+
			"<input name=lineitemname#             desc='Name of the Line Item.' />"+
			"<input name=lineitemquantity#         desc='Quantity of the Line Item indicated by ItemName or ItemId.' />"+
			"<input name=item_behavior#            desc='The behavior for the Line Item. This is required for updating items. There are three behaviors: Add, Delete and Update.' values='ADD,DELETE,UPDATE'/>";

		/// <summary>
		/// Describes the outputs LoadItem and LoadItemLineItem set, with the repeated lineitem keys
		/// marked by #, and it ends with OutCustomField for the fields ParseCustomField emits.
		/// </summary>
		public static string OutItemInfo = 
			"<output name=id                         desc='The item ID.'/>" +
			"<output name=parentname               desc='The parent name of the item if this item is a subitem.'/>" +
			"<output name=name                     desc='The name of the item.'/>" +
			"<output name=fullname                 desc='Full item name (i.e parentname:name if this item is a subitem).'/>" +
			"<output name=type                     desc='The type of item.'/>" +
			"<output name=isactive                 desc='Whether this item is active or not.'/>" +
			"<output name=istaxincluded            desc='Determines if tax is included in the transaction amount. Only available in international editions of QuickBooks.'/>" +
			"<output name=datesold                 desc='Indicates Date asset was sold.'/>" +
			"<output name=pricepercent             desc='A price percent for this item.'/>" +
			"<output name=description              desc='A description of the item.'/>" +
			"<output name=price                    desc='The price for the item.'/>" +
			"<output name=account                  desc='Account name this item is associated with.'/>" +
			"<output name=taxcode                  desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
			"<output name=taxcodeid                desc='This is a reference to a sales tax code predefined within QuickBooks.'/>" +
			"<output name=purchasetaxcode          desc='This is a reference to a purchase tax code predefined within QuickBooks. Only available in international versions of QuickBooks.'/>" +
			"<output name=purchasetaxcodeid        desc='This is a reference to a purchase tax code predefined within QuickBooks. Only available in international versions of QuickBooks.'/>" +
			"<output name=averagecost              desc='The average purchase cost for this inventory item.'/>" +
			"<output name=purchasecost             desc='Purchase cost for this item.'/>" +
			"<output name=purchasedescription      desc='Purchase description for this item.'/>" +
			"<output name=purchasedate             desc='Indicates Date asset was purchased.'/>" +
			"<output name=assetaccount             desc='Inventory asset account for this item if it is an inventory item.'/>" +
			"<output name=COGSaccount              desc='Cost of Goods Sold account for this item.'/>" +
			"<output name=expenseaccount           desc='Expense account for this item.'/>" +
			"<output name=preferredvendor          desc='Preferred vendor for this item.'/>" +
			"<output name=quantityonhand           desc='Quantity in stock for this inventory item.'/>" +
			"<output name=reorderpoint             desc='Quantity that the user will get reminded to reorder this inventory item.'/>" +
			"<output name=partnumber               desc='The manufacturer&apos;s Part Number for the Item. This property requires QBXML Version 7.0 or higher and is only applicable to Inventory and Non-Inventory item types.'/>" +
			"<output name=quantityonorder          desc='The number of these items that have been ordered from vendors, but not received.'/>" +
			"<output name=quantityonsalesorder     desc='The number of these items that have been ordered by customers, but not delivered.'/>" +
			"<output name=inventorydate            desc='The date when the item was converted into an inventory item.'/>" +
			"<output name=paymentmethodname        desc='The method of payment, i.e., Check, Credit Card, etc.'/>" +
			"<output name=paymentmethodid          desc='The method of payment, i.e., Check, Credit Card, etc.'/>" +
			"<output name=taxrate                  desc='The percentage rate of tax.'/>" +
			"<output name=taxvendorname            desc='The VENDOR or tax agency to whom taxes are due.'/>"+
			"<output name=taxvendorid              desc='The VENDOR or tax agency to whom taxes are due.'/>" +
			"<output name=specialitemtype          desc='The type of the item when Item Type is Unknown. Calling Add on such an item will result in an error, however Get or GetByName can get any item without causing an error.'/>" +
			"<output name=assetacquiredas          desc='Indicates whether this item was new or used when the business acquired it. If AssetAcquiredAs is left blank, it will not be sent in the request.' values='New,Old'/>" +
			"<output name=vendororpayeename        desc='Name of the vendor from whom this asset was purchased.'/>" +
			"<output name=salesexpense             desc='Any expenses that were incurred during the sale of a fixed asset. This is only applicable if the asset has been sold. '/>" +
			"<output name=assetdescription         desc='Description of the asset.'/>" +
			"<output name=assetlocation            desc='Where the asset is located or has been placed into service.'/>" +
			"<output name=assetponumber            desc='The purchase order number associated with this asset.'/>" +
			"<output name=assetserialnumber        desc='The serial number of the asset.'/>" +
			"<output name=assetwarrantyexpires     desc='The date when the warranty for this asset expires.'/>" +
			"<output name=assetnotes               desc='Additional information about the asset.'/>" +
			"<output name=assetnumber              desc='The number used by the QuickBooks Fixed Asset Manager to identify this asset.'/>" +
			"<output name=assetcostbasis           desc='The total cost of the fixed asset. This can include the cost of improvements or repairs. This amount is used to figure depreciation.'/>" +
			"<output name=assetdepreciation        desc='The amount the fixed asset has lost in value since it was purchased, as of the end of the year.'/>" +
			"<output name=assetbookvalue           desc='A reasonable estimate of the sales value of the fixed asset, as of the end of the year.'/>" +
			"<output name=unitofmeasure            desc='Name of the units that the item is measured in. Requires QBXML Version 7.0 or higher.'/>" +
			"<output name=unitofmeasureid          desc='Id of the units that the item is measured in. Requires QBXML Version 7.0 or higher.'/>" +
			"<output name=timecreated              desc='The time the item was created.'/>" +
			"<output name=timemodified             desc='The time the item was modified.'/>" +
			"<output name=sublevel                 desc='The number of ancestors this Item has.'/>" +
			"<output name=editsequence             desc='An identifier for this copy of the object, used for versioning.'/>" +
			"<output name=itemcount                desc='The number of line items associated with the item.' />" +
			"<output name=lineitemid#              desc='Id of the Line Item.' />"+
			"<output name=lineitemname#            desc='Name of the Line Item.' />"+
			"<output name=lineitemquantity#        desc='Quantity of the Line Item indicated by ItemName or ItemId.' />" +
			OutCustomField;
	}
}
