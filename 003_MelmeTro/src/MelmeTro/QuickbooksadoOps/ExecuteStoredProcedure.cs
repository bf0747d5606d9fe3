/*
 * Runs a named operation with the caller's inputs and re-emits each record it returns as an output
 * row. Exec clears the shared results list and makes the call with itself as callback, so FireItem
 * collects each returned record; PushStoredProc then replays them into the output.
 */
#region using

using System;
using System.Xml.XPath;

using QbXml.Transactions;


#endregion // using

namespace MelmeTro.QuickbooksadoOps {
	public class ExecuteStoredProcedure : Core, MIRORELOperation, MIRORELCallback {
        // get everything set up
        public void Exec(MIRORELContext ctx) {
			// get all the params
            _ctx = ctx;
            _input = ctx.CreateItem();
            _input.CopyFrom(ctx.GetInputItem());

            Connection.SetupConnection(ctx, _input);
            String opname = ctx.GetInput("operationname");

            results.Clear();
            // Results must be cleared first, because FireItem appends to the list during this call
            // and PushStoredProc only runs after the call returns.
            ctx.Call(opname, _input, this);
            PushStoredProc();
        }
		
		public void PushStoredProc() {
			for(int i = 0; i < results.Count(); i++){
				DataRecord result = (DataRecord)results.GetItem(i);
				// Each returned record's attributes overwrite the current output record before
				// PushItem emits it, giving one output row per result.
				DataRecord rp = ((QbItemWrapper)_ctx.GetOutputItem()).GetRecord();
				rp.SetAttrs(result.GetAttrs());
				_ctx.PushItem();
			}
		}

        public string Info() {
            InfoBuilder builder = new InfoBuilder();
            builder.Append("<mirorel:info                     desc='Executes a stored procedure.'>");
            builder.Append("<input name='operationname'   desc='The name of the operation being executed.' required='true' />");
            builder.Append("<input name='*'               desc='Inputs may vary for various operations.' />");
            builder.Append("<output name='id'             desc='Id of the returned entity.' />");
            builder.Append("<output name='*'              desc='Entities may be returned with many values.' />");
            builder.Append("</mirorel:info>");

            return builder.ToString();
        }

        public void FireItem(MIRORELItem item) {
			DataRecord tmpPO = ((QbItemWrapper)item).GetRecord();
			this.results.Add(tmpPO);
        }
    }
}
