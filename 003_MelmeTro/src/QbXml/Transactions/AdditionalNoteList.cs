/*
 * Keeps an ordered list of AdditionalNote lines in the inherited Lines collection and turns it
 * into XML. AddLine and SetCount both create notes with required and extra version 12.0, and only
 * AddLine gives the note a value. ToXml walks the list in order and skips notes not marked
 * Included.
 */
using System;
using QbXml.Transactions;

namespace QbXml.Transactions {
	internal sealed class AdditionalNoteList: LineContainer {

		public AdditionalNoteList(object owner, string lineName, string groupName, string retName, string groupRetName, int addMode, int modMode, int queryMode)
		: base(owner, lineName, groupName, retName, groupRetName, addMode, modMode, queryMode) {
		}

		public override void AddLine(string value) {
			AdditionalNote note;

			if (this.Lines == null) {
				// Lines is created on the first added note; until then ToXml returns an empty
				// string.
				this.Lines = new ConnectionList();
			}
			note = new AdditionalNote();
			note.SetRequiredVersion("12.0");
			note.SetExtraVersion("12.0");
			note.SetValue(value);
			this.Lines.Add(note);
		}

		internal override string ToXml() {
			string xml;
			int index;
			AdditionalNote note;
			string noteXml, result;

			if (this.Lines == null) {
				result = "";
			} else {
				xml = "";
				for (index = 0; index < this.Lines.GetCount(); index = index + 1) {
					note = (AdditionalNote) this.Lines.GetItem(index);
					if (!note.Included) {
						continue;
					}
					noteXml = note.ToXml();
					// At RequestedLevel 1, a note whose XML has no <NoteID> gets the
					// OwnerLacksValue text put in front, and the start-tag test below then checks
					// that combined string.
					if (RequestedLevel == 1 && noteXml.IndexOf("<NoteID>") < 0) {
						noteXml = note.OwnerLacksValue() + noteXml;
					}
					if (!(noteXml.StartsWith(note.OpenTag()) || noteXml.StartsWith(note.OpenTagForValue()))) {
						// Only level 0 picks the plain tag pair; level 1 or any other value wraps
						// with the ForValue pair.
						noteXml = (RequestedLevel == 0 ? note.OpenTag() : note.OpenTagForValue()) + noteXml + (RequestedLevel == 0 ? note.CloseTag() : note.CloseTagForValue());
					}
					xml += noteXml;
				}
				result = xml;
			}
			return result;
		}

		public int OwnerHasKey() {
			int result;

			result = this.Lines.GetCount();
			return result;
		}

		public void SetCount(int count) {
			int missing;
			AdditionalNote note;

			// Example: with 5 notes and count 2, missing is -3, so KeepFirst(2) trims the list.
			// With 1 note and count 3, two notes with no value are added. Equal sizes change
			// nothing, and Lines must already exist here.
			missing = count - OwnerHasKey();
			if (missing < 0) {
				this.Lines.KeepFirst(count);
			} else {
				while (missing > 0) {
					note = new AdditionalNote();
					note.SetRequiredVersion("12.0");
					note.SetExtraVersion("12.0");
					this.Lines.Add(note);
					missing--;
				}
			}
		}
	}
}
