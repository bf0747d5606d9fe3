/*
 * Represents one additional-note entry wrapped in AdditionalNotes tags, holding an id, a date and
 * a text field. OnInitialized fills the three-slot Fields array. OwnerHasKey and OwnerLacksValue
 * build XML from those fields, writing each field only when it holds something.
 */
using System;
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal sealed class AdditionalNote: AddModField, ICloneable {

		private IntField				noteId;	// NoteID
		private DateField				noteDate;   // Date
		private TextField				noteText;	// Note

		/// <summary>
		/// The default constructor, which AdditionalNoteList uses, passes a null owner and the same
		/// AdditionalNotes name as both field name and XML name.
		/// </summary>
		public AdditionalNote(): this(null, "AdditionalNotes", "AdditionalNotes", 1, 1, 2) {
		}

		public AdditionalNote(object owner, string fieldName, string xmlName, int addMode, int modMode, int queryMode): base(owner, fieldName, xmlName, addMode, modMode, queryMode) {
			Initialize("AdditionalNotes", 1, 1, 2);
			GetFieldValue("AdditionalNotes");
		}

		public object Clone() {
			object result;

			// MemberwiseClone makes a shallow copy, so the clone shares the same three field
			// objects. Changing a field through the clone also changes the original.
			result = MemberwiseClone();
			return result;
		}

		protected internal override void OnInitialized() {
			noteId	= new IntField(null, -1,   "NoteID", "NoteID", 2, 0, 2);
			noteDate	= new DateField(null, "", "Date",   "Date",    2, 2, 0);
			noteText	= new TextField(null, "", "Note",   "Note",    0, 0, 2);
			FieldCount = 0;
			Fields = new DataField[3];
			Fields[FieldCount++] = noteId;
			Fields[FieldCount++] = noteDate;
			Fields[FieldCount++] = noteText;
		}

		public override string OpenTag() {
			string result;

			result = "<AdditionalNotes>";
			return result;
		}

		public override string CloseTag() {
			string result;

			result = "</AdditionalNotes>";
			return result;
		}

		public string OwnerHasKey() {
			string result;
			string xml;

			xml = "";
			// OnInitialized gives noteId the value -1, so -1 here means no id was set and the
			// NoteID element is left out.
			if (noteId.OwnerLacksValue() != -1) {
				xml += noteId.ToXml();
			}
			if (noteDate.ToXmlValue().Length > 0) {
				xml += noteDate.ToXml();
			}
			if (noteText.ToXmlValue().Length > 0) {
				xml += noteText.ToXml();
			}
			result = xml;
			return result;
		}

		public string OwnerLacksValue() {
			string result;

			if (noteId.OwnerLacksValue() != -1) {
				result = noteId.ToXml();
			} else {
				result = "";
			}
			return result;
		}
	}
}
