using System;

namespace MelmeTro.QbOps
{
	public partial class QBBase
	{
		/// <summary>
		/// The job kinds GetJobType() returns, under the names the operations use: 0 adds a new
		/// object (also named for its behaviour or as an import), 1 updates an existing one. They
		/// equal QBBase.ADD and QBBase.UPDATE.
		/// </summary>
		public static class JobType
		{
			public const int ADD = QBBase.ADD;
			public const int Add = ADD;
			public const int AddBehavior = ADD;
			public const int JOBTYPEADD = ADD;
			public const int jtFormatImport = ADD;
			public const int AddQBObject = ADD;

			public const int UPDATE = QBBase.UPDATE;
			public const int Update = UPDATE;
			public const int UpdateBehavior = UPDATE;
			public const int JOBTYPEUPDATE = UPDATE;
			public const int jtUpdate = UPDATE;
			public const int UpdateQBObject = UPDATE;
		}
	}
}
