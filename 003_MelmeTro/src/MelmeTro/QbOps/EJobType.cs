using System;

namespace MelmeTro.QbOps
{
	/// <summary>The job kinds CheckBase compares GetJobType() with: JT_ADD adds a check, JT_MOD modifies one.</summary>
	public static class EJobType
	{
		public const int JT_ADD = QBBase.ADD;
		public const int JT_MOD = QBBase.UPDATE;
	}
}
