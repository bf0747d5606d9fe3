/*
 * Base for generic operations that build a request from numbered property, propertyvalue and
 * propertytype inputs. SetContext must run first, because every method reads the shared ctx field.
 * DoAction sets the object name and type, and when rawxml is given it passes the raw XML over and
 * reports raw mode. Otherwise AddProperties renames each property path for the job type, folds all
 * paths into an ArrayList tree, and renders each top-level branch as nested XML set with SetPair.
 * ProcessResponse then pushes one output item per result item.
 */
using System;
using System.Text;
using System.Collections;
using System.Data.RSBusUtils;

using nsoftware.InQB;
using nsoftware.IPWorks;
using QbXml.Transactions;

namespace MelmeTro.QbOps{
    /// <summary>
    /// Summary description for QBAction.
    /// </summary>
	public class QBAction : QBBase{
		internal protected static string INPUT = "<rsb:input name=objectname    desc='The name of the object being added. It must be exactly as found in the QuickBooks SDK documentation. For instance: Customer, ItemService etc.'/>" + 
			"<rsb:input name=objecttype    desc='The type of the object being added. List for list items, or Txn for transaction items. Note that the name of the object&apos;s Id property determines the object type: List items have a ListID property, and transaction items have a TxnID property.' Values='List, Txn' def='List'/>";

		/// <summary>
		/// Null until SetContext assigns it.
		/// </summary>
		internal protected RSBContext ctx = null;

		/// <summary>
		/// Returns true only when rawxml is non-empty, which tells the caller to skip
		/// AddProperties. objectname and objecttype are applied in both cases.
		/// </summary>
		internal protected bool DoAction(EQBObject qbObject){
			bool rawMode = false;
			qbObject.SetLabel(ctx.GetInput("objectname"));
			qbObject.SetDescription(ctx.GetInput("objecttype"));

			string rawxml = ctx.GetInput("rawxml");
			if (!(rawxml == null || rawxml.Equals(""))){
				qbObject.GetLinkedValue(rawxml);
				rawMode = true;
			}

			return rawMode;
		}

		/// <summary>
		/// The property and propertyvalue counts must match. propertytype may have fewer entries,
		/// and values past its count are used unformatted.
		/// </summary>
		internal protected void AddProperties(EQBObject qbObject){
			int propertycount = ctx.GetInputCount("property");
			int propertyvaluecount = ctx.GetInputCount("propertyvalue");
			int propertytypecount = ctx.GetInputCount("propertytype");

			if (!( propertycount == propertyvaluecount)){
				throw new ProviderException("The count of property and propertyvalue doesn't match!");
			}

			// In the tree, each ArrayList holds its node name at index 0 followed by child lists
			// or, for a leaf, its value string. The top node is named 'Root'.
			ArrayList propertyTree = new ArrayList();
			propertyTree.Add("Root");
			
			for (int count =0; count < propertycount; count ++){
				string propName = ctx.GetInput("property", count);
				string propValue = ctx.GetInput("propertyvalue", count);

				if (!( count >= propertytypecount)){
					propValue = FormatValue(propName, propValue, ctx.GetInput("propertytype", count));
				}

				// For add (job 0), 'CustomerRet_Name' becomes 'CustomerAdd_Name', 'LineRet#1'
				// becomes 'LineAdd#1', and a trailing 'Ret' becomes 'Add'. PriceLevelPerItem
				// entries drop 'Ret' before '#', so 'PriceLevelPerItemRet#1' becomes
				// 'PriceLevelPerItem#1'. Modify (job 1) uses 'Mod' in the same way, except that
				// PriceLevelPerItem still maps 'Ret_' to 'Add_'.
				if (this.GetJobType() == 0){
					if (propName.StartsWith("PriceLevelPerItem")){
						propName = propName.Replace("Ret_", "Add_").Replace("Ret#","#");
					}else{
						propName = propName.Replace("Ret_", "Add_").Replace("Ret#","Add#");
					}
					if (propName.EndsWith("Ret"))
						propName = propName.Substring(0, propName.Length-3) + "Add";

				}else if (this.GetJobType() == 1){
					if (propName.StartsWith("PriceLevelPerItem")){
						propName = propName.Replace("Ret_", "Add_").Replace("Ret#","#");
					}else{
						propName = propName.Replace("Ret_", "Mod_").Replace("Ret#","Mod#");
					}
					if (propName.EndsWith("Ret"))
						propName = propName.Substring(0, propName.Length-3) + "Mod";

				}

				// Underscores separate path levels, so 'BillAddress_City' becomes ['BillAddress',
				// 'City'].
				string[] propertyPath = propName.Split(Convert.ToChar("_"));

				PopulatePropertyData(propertyTree, propertyPath, 0, propValue);
			}

			GetPropertyString(qbObject, propertyTree, 0);
		}
		
		/// <summary>
		/// Dates are reformatted to yyyy-MM-dd. For an aggregate, the '#' suffix is dropped from
		/// the name, the content between &lt;name&gt; and &lt;/name&gt; is extracted, and element
		/// names ending in 'Ret' are renamed for the job type. For example, 'ShipAddress#2' with
		/// '&lt;ShipAddress&gt;&lt;City&gt;X&lt;/City&gt;&lt;/ShipAddress&gt;' gives start 0 and
		/// end 27, a length of 27-0-11-2 = 14, and so '&lt;City&gt;X&lt;/City&gt;'. Values of any
		/// other type are returned unchanged.
		/// </summary>
		internal protected string FormatValue(string name, string value, string type){
			if (type.ToUpper().Equals("DATE")){
				value = StringHelper.FormatDate(value, "yyyy-MM-dd");
			}else if (type.ToUpper().Equals("AGGREGATE")){
				int IndexOfHash = name.IndexOf("#");
				if (IndexOfHash > -1){
					name = name.Substring(0, IndexOfHash);
				}

				int start = value.IndexOf("<" + name + ">");
				int end = value.IndexOf("</" + name + ">");

				if (start > - 1 && end > -1){
					value = value.Substring(start + name.Length + 2, end - start - name.Length - 2);
				}

				if (this.GetJobType() == 0){
					value = value.Replace("Ret>", "Add>");
				}else if (this.GetJobType() == 1){
					value = value.Replace("Ret>", "Mod>");
				}
			}
            
			return value;
		}
		
		/// <summary>
		/// At level 0, each child is rendered into a fresh buffer and sent with SetPair, keyed by
		/// the child's name without its '#' suffix. Level-1 names become those keys instead of
		/// tags, and only deeper levels are wrapped in tags. For example, 'BillAddress_City'='X'
		/// gives SetPair('BillAddress', '&lt;City&gt;X&lt;/City&gt;'), and 'Name'='Acme' gives
		/// SetPair('Name', 'Acme').
		/// </summary>
		private string GetPropertyString(EQBObject qbObject, ArrayList root, int level){
			StringBuilder finalString = new StringBuilder();

			string Name = (string)root[0];

			int index = Name.IndexOf("#");
			if (index > 0)
				Name = Name.Substring(0, index);

			if (level > 1){
				finalString.Append("<");
				finalString.Append(Name);
				finalString.Append(">");			
			}

			for (int count = 1; count < root.Count; count ++){
				if (level == 0)
					finalString = new StringBuilder();

				if (root[count] is ArrayList){
					finalString.Append(GetPropertyString(qbObject, (ArrayList)root[count], level+1));
				}else{
					finalString.Append(root[count]);
				}

				if (level == 0){
					string Name1 = (string)((ArrayList)root[count])[0];
					int index1 = Name1.IndexOf("#");
					if (index1 > 0)
						Name1 = Name1.Substring(0, index1);

					qbObject.SetPair(Name1, finalString.ToString());
				}
			}
				
			if (level > 1){
				finalString.Append("</");
				finalString.Append(Name);
				finalString.Append(">");
			}
			
			return finalString.ToString();
		}		
 
		/// <summary>
		/// Walks the path one segment per call, reusing an existing child that has the same name. A
		/// new '#'-numbered node is inserted right after the last sibling with the same prefix, so
		/// numbered entries stay grouped. Other new nodes are appended. When the search finds
		/// nothing it returns 0, so the insert index becomes 1 and the node is appended. The last
		/// segment receives the value as a leaf.
		/// </summary>
		private void PopulatePropertyData(ArrayList root, string[] path, int index, string value){
			string ThisNode = path[index];

			ArrayList nextNode;

			int ExistingNode = FindNode(root, ThisNode);
			
			if (ExistingNode > 0){
                nextNode = (ArrayList)root[ExistingNode];
			}else{
				nextNode = new ArrayList();
				nextNode.Add(ThisNode);

				int indexOfHash = ThisNode.IndexOf("#");

				if (indexOfHash > 0){
					string nodeName = ThisNode.Substring(0, indexOfHash);
					ExistingNode = FindNode (root, nodeName + "#") + 1;
				}

				if (index == path.Length - 1){
					nextNode.Add(value);
                    
					if (ExistingNode > 1)
						root.Insert(ExistingNode, nextNode);
					else
						root.Add(nextNode);

					return;
				}else{
					if (ExistingNode > 1)
						root.Insert(ExistingNode, nextNode);
					else
						root.Add(nextNode);
				}
			}
            
			PopulatePropertyData(nextNode, path, index + 1, value);
		}

		/// <summary>
		/// Searches from the last child back to index 1, skipping index 0 because that holds the
		/// node's own name. A name ending in '#' matches any child starting with it, and other
		/// names must match exactly. Returns 0 when nothing matches.
		/// </summary>
		private int FindNode(ArrayList root, string ThisNode){
			for (int count = root.Count-1; count >0 ; count --){
				if (root[count] is ArrayList){
					if (((ArrayList)root[count]).Count > 0){
						string valueparentvalue = (string)((ArrayList)root[count])[0];
						if ((ThisNode.EndsWith("#") && valueparentvalue.StartsWith(ThisNode)) 
							|| valueparentvalue.Equals(ThisNode))
							return count;
					}
				}
			}
			
			return 0;
		}

		/// <summary>
		/// For job types 0 and 1, the entry is the time followed directly by the object name that
		/// DoAction set. Other job types log the operation name with 'request sent.'
		/// </summary>
		internal protected void LogAction(RSBContext ctx, EQBObject eobj){
			string logfile = ctx.GetInput("logfile");

			if (!StringHelper.IsNullOrEmpty(logfile)){
				if (this.GetJobType() == 1){
					StringHelper.LogToFile(ctx, System.DateTime.Now + eobj.GetLabel() + "\r\n" , logfile);
				}else if (this.GetJobType() == 0){
					StringHelper.LogToFile(ctx, System.DateTime.Now + eobj.GetLabel() + "\r\n" , logfile);
				}else{
					string Line1 = this.GetName() + " request sent.\r\n";

					StringHelper.LogToFile(ctx, System.DateTime.Now + Line1, logfile);
				}
			}
		}

		/// <summary>
		/// For each result item, the item name is passed to an XmlClient with content caching
		/// enabled, the source is set to '/', the tree is flattened into outputs, and one item is
		/// pushed. When there are no result items, nothing is pushed.
		/// </summary>
		internal protected void ProcessResponse(string pushTitle, EQBObject qbObject){
			XmlClient pr = new XmlClient();
			pr.SetFlag(true);
			pr.QueryValue("CacheContent=true");
			
			for (int ridx =0; ridx < qbObject.GetItemCount(); ridx++){
				pr.Navigate(qbObject.GetItemName(ridx));
				pr.SetSource("/");
				ParseObjTree(ctx, pr, "/"+pr.GetOutput());
				ctx.PushItem();
			}
		}

		internal protected void SetContext(RSBContext rsbContext){
			ctx = rsbContext;
		}
	}
}
