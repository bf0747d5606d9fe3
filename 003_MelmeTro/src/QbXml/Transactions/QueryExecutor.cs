/*
 * Runs a parsed SQL command or an updategram against a session by choosing one backend: the
 * design-time schema store, the metadata or cache stores, the temp database, a system-table
 * listener, the query cache, or the live source through ResultCache. Execute sends updategrams to
 * ProcessUpdategram, which splits them into sync blocks and feeds each block's command back
 * through ProcessCommand. ProcessCommand installs fresh per-command helpers on the session, calls
 * ExecuteCore to dispatch, and times and logs the run. The public fields Command, Parameters,
 * Mode, Phase and RowsAffected are shared state that ExecuteCore and its helpers read, so Session
 * and ResultCache must be assigned before Execute is called. Auto-cache and auto-index wrap the
 * result in CallbackResult with row and completion callbacks that feed the cache or the indexer.
 */
using System;
using System.Text;
using System.Data;

namespace QbXml.Transactions
{
	/// <summary>
	/// Manages the execution of various commands.
	/// </summary>
	internal class QueryExecutor
	{
		/// <summary>
		/// The command currently being executed. ProcessCommand sets it, and ExecuteCore,
		/// ToCacheCommand, ApplyAutoCache and ApplyIndexer read it from this field instead of
		/// taking it as a parameter.
		/// </summary>
		public SqlCommand Command;
		public ResultCache ResultCache;
		public CacheConnection Session;
		/// <summary>
		/// Fetching mode handed to ExecuteCore. The value 2 is logged as schema only, and any mode
		/// with bit 2 set bypasses the query cache.
		/// </summary>
		public int Mode;
		public AttributeList<ColumnInfo> Parameters = new AttributeList<ColumnInfo>();
		/// <summary>
		/// Only phase 1 (with Command.z() null) takes the main dispatch in ExecuteCore. Any other
		/// phase goes to the query-processor store or straight to the source.
		/// </summary>
		public int Phase = 1;
		/// <summary>
		/// Single-element array that ExecuteCore and its helpers use as an out parameter.
		/// ProcessCommand resets it to -1 before each run, and its value becomes the count of a
		/// replacing EmptyResult.
		/// </summary>
		public int[] RowsAffected = new int[] { -1 };
		/// <summary>
		/// Set for each command in ProcessCommand when a query-processor store exists and the text
		/// returns rows. It makes ExecuteCore read from that store and attach a writer to the
		/// reader.
		/// </summary>
		private bool bAutoCache = false;

		public QueryExecutor()
		{
		}

		public DataResult Execute(SqlCommand COMMAND)
		{
			// support for updategram execution
			if (COMMAND.GetUpdategram() != null)
			{
				// An updategram takes precedence over any command text. That path returns an
				// EmptyResult or throws, never rows.
				return ProcessUpdategram(COMMAND.GetUpdategram());
			}
			else
			{
				// support for command execution
				return ProcessCommand(COMMAND);
			}
		}

		private DataResult ProcessCommand(SqlCommand COMMAND)
		{
			// The log line is built up across the run and written once: on success with the
			// elapsed time, on failure with the error message.
			InfoBuilder logger = new InfoBuilder();
			logger.Append("Executed query: [" + COMMAND.GetText() + "].");

			if (Mode == 2)
			{
				logger.Append(" Mode: [Schema Only].");
			}

			// fix for execute syntax
			if (COMMAND.Statement == null)
			{
				// The upper-cased copy makes the prefix test case-insensitive, so "exec proc"
				// matches. Only an unparsed statement is retried, and the original text, not the
				// upper-cased one, is re-parsed.
				string sLowerCase = COMMAND.GetText().ToUpper();
				if (sLowerCase.StartsWith("EXEC") || sLowerCase.StartsWith("EXECUTE"))
				{
					COMMAND = SqlCommand.Parse(COMMAND.GetText());
				}
			}

			DataResult ds = null;
			// The start time is taken before Challenge and the helper setup, so the logged
			// duration covers them as well as execution.
			long start = ClockUtil.NowMillis();
			try
			{
				// Challenge runs before any field or session helper is changed, so a rejected join
				// leaves the previous Command and helpers in place.
				Challenge(COMMAND);

				// The flag is a field that outlives a single call, so it must be reset for every
				// command.
				bAutoCache = false;

				if (Session.QueryProcessorStore != null)
				{
					// With a query-processor store, row-returning text is served from that store
					// through bAutoCache. Any other text is re-parsed from its raw text before
					// execution.
					if (SqlCommand.ReturnsRows(COMMAND.GetText()))
					{
						bAutoCache = true;
					}
					else
					{
						COMMAND = SqlCommand.Parse(COMMAND.GetText());
					}
				}

				// Command must be assigned before the helpers below are built and before
				// ExecuteCore runs, since both read it from the field.
				Command = COMMAND;
				ResultCache.SetCommand(Command);

				// initialize RecordsAffected value
				RowsAffected[0] = -1;

				// create helper instances
				Session.ResultCache = new ResultCache2(Command, Parameters, Session);
				Session.RequestContext = new RequestContext(Command, Parameters);
				Session.TransactionContext = new TransactionContext(Command, Parameters);

				Session.LoadSchemaCaches(Command);

				// process command
				ds = ExecuteCore(Mode, RowsAffected);

				// return an empty result for commands without a result set
				if (!HasResultSet(Command) && Phase == 1 && Command.z() == null &&
					!(Session.IsOffline() && Session.IsCacheEnabled()) && Session.QueryProcessorStore == null)
				{
					// The result becomes an EmptyResult carrying the affected-row count only for
					// phase-1 commands that have no result set per HasResultSet and no z(), are
					// not served by an enabled offline cache, and run without a query-processor
					// store. For example, such a command that set RowsAffected[0] to 3 returns
					// EmptyResult(3).
					ds.Close();
					ds = new EmptyResult(RowsAffected[0]);
				}

				// The listener receives the final result, including a replacing EmptyResult.
				Session.SetStatusListener(ds);

			}
			catch (System.Exception ex)
			{
				// On failure, the partial log line plus the error message is written and the
				// exception propagates, so no timing is logged.
				logger.Append("Error: " + StringHelper.GetMessage(ex));
				LogMessage(logger.ToString());
				throw ex;
			}
			long end = ClockUtil.NowMillis();

			logger.Append(" Success: (" + (end - start) + " ms)");
			LogMessage(logger.ToString());

			return ds;
		}

		private DataResult ProcessUpdategram(Updategram UPDATEGRAM)
		{
			// Each sync block runs independently. A failing block's message is collected and the
			// loop continues, so the other blocks still execute, and all messages are raised
			// together as one exception after the loop.
			UpdategramParser parser = new UpdategramParser(UPDATEGRAM.GetText());

			System.Text.StringBuilder errBuffer = new System.Text.StringBuilder();

			// Blocks are numbered from 1, and the number advances for every block, including empty
			// and failed ones, so "Sync[2]" always names the second block.
			int updateCount = 1;

			SyncBlock[] myNLs = parser.GetSyncBlocks();
			// More than one block is rejected before any block runs unless the session allows
			// multiple syncs.
			if ((myNLs.Length > 1) && (!Session.AllowMultipleSyncs()))
			{
				throw new System.Exception("Multiple sync blocks were detected but EnableMultipleSyncs setting was false.");
			}
			foreach (SyncBlock myNL in myNLs)
			{
				try
				{
					// An empty block is skipped. A block holding two or more syncs throws, and
					// that error is recorded for the block instead of stopping the loop.
					if (myNL.Count() > 0)
					{
						if (myNL.Count() > 1)
						{
							throw new System.Exception("Transaction is not supported.");
						}
						// Only the single sync's text is parsed and run through ProcessCommand,
						// and its result is not returned.
						ProcessCommand(SqlCommand.Parse(myNL.GetSync(0).GetText()));
					}
				}
				catch (System.Exception _ex)
				{
					// For example, failures in blocks 1 and 3 produce "Sync[1]: ..." and "Sync[3]:
					// ..." on separate lines after the "Updategrams Error: " prefix.
					if (errBuffer.Length > 0)
					{
						errBuffer.Append(System.Environment.NewLine);
					}
					errBuffer.Append("Sync[" + updateCount + "]: " + StringHelper.GetMessage(_ex));
				}

				updateCount++;
			}

			if (errBuffer.Length > 0)
			{
				throw new System.Exception("Updategrams Error: " + errBuffer.ToString());
			}

			return new EmptyResult();
		}

		private void LogMessage(string MESSAGE)
		{
			// Every message from this executor is written at log level 1.
			Session.WriteLog(MESSAGE, 1);
		}

		private void Challenge(SqlCommand COMMAND)
		{
			// A select with one or more joins is refused with error 402 unless the IsJoinSupport
			// default is true.
			if ((COMMAND.GetSelect() != null) && (COMMAND.GetSelect().Joins.Count() > 0) && (!QuickBooksDefaults.Store.IsTrue("IsJoinSupport")))
			{
				throw QbXml.Transactions.EngineErrors.FromCode(402);
			}
		}

		private void ResetCache(ResetCacheQuery RESET)
		{
			// With All set, both the static SchemaCaches collection and this session's default
			// schema cache are cleared. Otherwise a positive agw is passed to
			// ConnectionRegistry.SetMaxConnections, and zero or less changes nothing.
			if (RESET.All)
			{
				// remove all from caches and delete all from client db
				CacheConnection.SchemaCaches.Clear();
				Session.defaultSchemaCache = null;
			}
			else
			{
				if (RESET.agw > 0)
				{
					// delete the records from client side cache
					ConnectionRegistry.SetMaxConnections(RESET.agw);
				}
			}
		}

		// Execute operation in full mode
		private DataResult ExecuteCore(int MODE, int[] REC)
		{
			// initialize out parameter: RecordsAffected
			REC[0] = 0;

			AttributeList<ColumnInfo> P = Parameters;

			// The order of these branches is the dispatch priority: design-time schema, internal
			// query, truncate, reset cache, sys_ tables, offline or auto-cache, cache tables, temp
			// tables, CACHE statements, and then the source. The first match wins.
			if (Phase == 1 && Command.z() == null)
			{
				if (Command.GetDesignTimeSchemaQuery() != null)
				{
					return this.ReadDesignTimeSchema();
				}
				else if (Command.GetInternalQuery() != null)
				{
					return this.ReadInternalQuery(MODE, P, REC);
				}
				else if (Command.GetTruncateQuery() != null)
				{
					// When offline, a truncate does nothing and returns an empty result.
					if (this.IsOffline())
					{
						return new EmptyResult();
					}

					return this.TruncateCache();
				}
				else if (Command.GetResetCache() != null)
				{
					ResetCache(Command.GetResetCache());
					REC[0] = 0;
					return new EmptyResult();
				}
				else if (IsSystemTable(Command))
				{
					return this.ReadSystemTable();
				}
				else if (this.IsOffline() || bAutoCache)
				{
					// Offline commands use the session's CacheStore, while auto-cache commands
					// switch to the QueryProcessorStore.
					CacheDatabase cacheDb = Session.CacheStore;
					if (bAutoCache)
					{
						cacheDb = Session.QueryProcessorStore;
					}

					if (Session.IsCacheEnabled() || bAutoCache)
					{
						cacheDb.Open();

						// The text starts as the raw command text. When the session normalizes
						// queries, ToCacheSql rewrites it, and a parse or rewrite failure leaves
						// the raw text in place.
						string newCmdText = Command.GetText();

						// create a new command with updated table name
						SqlCommand newCommand = null;
						if (Session.IsQueryNormalized())
						{
							try
							{
								newCommand = SqlCommand.Parse(newCmdText, true);
								newCmdText = cacheDb.ToCacheSql(newCommand);
							}
							catch (System.Exception _ex)
							{
							}
						}

						// ReturnsRows on the raw text decides between the reader path and the
						// non-query path. Reads add KeyInfo to the behaviour derived from the
						// mode.
						if (SqlCommand.ReturnsRows(Command.GetText()))
						{
							CommandBehavior eVb = ColumnLookup.BehaviorOf(MODE) | CommandBehavior.KeyInfo;

							System.Data.IDataReader reader = cacheDb.ExecuteReader(newCmdText, eVb, P);

							// A writer is attached only on the auto-cache path and only when
							// newCommand was parsed, which requires query normalization to be on.
							if (bAutoCache && (newCommand != null))
							{
								return new ReaderResult(cacheDb, reader, Session.QueryProcessorStore.CreateWriter(newCommand, reader, P));
							}
							else
							{
								return new ReaderResult(cacheDb, reader);
							}
						}
						else
						{
							// Non-queries run the raw command text, not the rewritten one. The
							// store is flushed and the affected count is left in REC[0].
							REC[0] = cacheDb.ExecuteNonQuery(Command.GetText(), P);

							// flush db

							cacheDb.Flush();

							// success
							return new EmptyResult();
						}
					}
					else
					{
						// Offline with caching disabled, a CACHE statement becomes a no-op and a
						// command without a result set fails with 450. A read is redirected to the
						// matching cache table through ToCacheCommand.
						if (Command.GetCache() != null)
						{
							REC[0] = 0;
							return new EmptyResult();
						}

						if (!HasResultSet(Command))
						{
							throw QbXml.Transactions.EngineErrors.FromCode(450);
						}

						SqlCommand cacheCommand = this.ToCacheCommand(Command);
						return this.ReadFromCache(cacheCommand, MODE, P, REC);
					}
				}
				else if (this.IsCacheTable(Command))
				{
					return this.ReadFromCache(Command, MODE, P, REC);
				}
				else if (this.IsTempTable(Command))
				{
					return this.ReadFromTempCache(Command, MODE, P, REC);
				}
				else if (Command.GetCache() != null)
				{
					return this.ExecuteCacheStatement(Command, P, REC);
				}
				else
				{
					DataResult ds = null;
					QueryCacheManager queryCache = Session.QueryCache;

					// The query cache is consulted only online, only for modes without bit 2, and
					// only for selects without joins. A null from GetResult falls through to the
					// source.
					if (queryCache != null && !Session.IsOffline() && (MODE & 2) == 0 &&
						Command.GetSelect() != null && Command.GetSelect().Joins.Count() <= 0)
					{
						ds = queryCache.GetResult(this);
					}

					if (ds == null)
					{
						ds = this.ReadFromSource(MODE, P, REC);
					}

					// Auto-cache wraps the result first and the indexer wraps that wrapper, so
					// with both enabled the caller reads through the indexer's wrapper.
					if (this.IsCacheAll())
					{
						ds = this.ApplyAutoCache(Session.CacheStore, ds);
					}

					// AutoIndex is compared to "true" case-insensitively. A missing setting or any
					// other value leaves the result unwrapped.
					if (Session.GetSetting("AutoIndex") != null && Session.GetSetting("AutoIndex").ToLower().Equals("true"))
					{
						ds = ApplyIndexer(ds);
					}

					return ds;
				}
			}
			else
			{
				// Outside phase 1, or when Command.z() is set, the query-processor store serves
				// the text if there is one. Otherwise an offline session fails with 450, and an
				// online one reads from the source.
				if (Session.QueryProcessorStore != null)
				{
					CommandBehavior eVb = ColumnLookup.BehaviorOf(MODE) | CommandBehavior.KeyInfo;
					System.Data.IDataReader reader = Session.QueryProcessorStore.N(Command.GetText(), eVb, P);
					return new ReaderResult((CacheDatabase)Session.QueryProcessorStore, reader);
				}

				if (this.IsOffline())
				{
					throw QbXml.Transactions.EngineErrors.FromCode(450);
				}

				return this.ReadFromSource(MODE, P, REC);
			}
		}


		private DataResult ReadFromSource(int MODE, AttributeList<ColumnInfo> PARAMS, int[] REC)
		{
			// ResultCache was pointed at the current command by SetCommand in ProcessCommand, so
			// it executes that command.
			DataResult ds = ResultCache.Execute(MODE, PARAMS, REC);
			return ds;
		}

		private DataResult ApplyIndexer(DataResult result)
		{
			// attach a indexer for table and column names (uses persist)
			SelectStatement B;
			// An AutoIndexer exists only when IndexLocation is set. Wrapping also needs a select
			// that either reads all columns or has CachePartial enabled; otherwise the result is
			// returned unchanged.
			AutoIndexer indexer = null;

			if (!StringHelper.IsNullOrEmpty(Session.GetSetting("IndexLocation")))
				indexer = new AutoIndexer(Session.GetSetting("IndexLocation"), Session.GetSetting("Location"));
			B = Command.GetSelect();
			if ((indexer != null) && (B != null))
			{
				bool save = false;

				string tableName = CacheKeyUtil.TableKey(B.Table);
				CacheSchema listener = new CacheSchema(Command, Session);

				save = CacheKeyUtil.ReadsAllColumns(listener);

				bool _myPreCache = MelmeTro.RSBUtils.GetAsBool(Session.GetSetting(CacheConnection.CachePartialSettingKey));

				if (save || _myPreCache)
				{
					indexer.Begin(tableName, listener);
					try
					{
						// OnRow and OnComplete are local functions that capture indexer, so the
						// wrapper keeps feeding this indexer after ApplyIndexer returns.
						result = new CallbackResult(result, OnRow, OnComplete);
					}
					catch (System.Exception _ex)
					{
						// If wrapping throws, the indexer opened by Begin is finished as failed
						// and the unwrapped result is returned.
						indexer.Finish(false);
					}
				}
			}

			return result;

			// local methods
			void OnRow(CacheRow row)
			{
				// Each row is indexed together with the item returned by the session's
				// CacheWriter.
				indexer.AddRow(row, Session.CacheWriter.GetItem());
			}

			void OnComplete(bool success)
			{
				indexer.Finish(success);
			}
		}

		internal DataResult ApplyAutoCache(CacheDatabase cache, DataResult result)
		{
			SelectStatement B;

			// A null cache or a non-select returns the result unchanged. Unlike ApplyIndexer, a
			// projection without CachePartial throws error 500 instead of passing through.
			B = Command.GetSelect();

			if ((cache != null) && (B != null))
			{
				string tableName = CacheKeyUtil.TableKey(B.Table);
				CacheSchema listener = new CacheSchema(Command, Session);
				bool save = CacheKeyUtil.ReadsAllColumns(listener);

				bool _myPreCache = MelmeTro.RSBUtils.GetAsBool(Session.GetSetting(CacheConnection.CachePartialSettingKey));

				if (save || _myPreCache)
				{
					// The session's cache log is opened, and the table is truncated if configured
					// and then prepared, all before any row is read. Drop, truncate, alter-schema
					// and auto-commit come from the cache's options.
					Session.WriteCacheBegin(tableName, listener, cache.GetOptions().DropExisting());

					// delete data from tables
					if (cache.GetOptions().Truncate())
					{
						cache.TruncateTable(tableName);
					}

					cache.PrepareTable(tableName, listener, cache.GetOptions().AlterSchema(), cache.GetOptions().AutoCommit());

					try
					{
						result = new CallbackResult(result, OnRowCached, OnCompleteCached);
					}
					catch (System.Exception _ex)
					{
						// If wrapping throws, both the session log and the cache are closed as
						// failed and the original result is returned.
						Session.WriteCacheEnd(tableName, false);
						cache.Finish(false);
					}
				}
				else
				{
					throw QbXml.Transactions.EngineErrors.WithMessage(500, "The auto-cache can only be used for queries that cache all columns (not a projection). To cache partially, please also set CachePartial=True.");
				}

				// local methods
				void OnRowCached(CacheRow row)
				{
					// Each row read is recorded in the session's cache log and then inserted into
					// the cache table.
					Session.WriteCacheInsert(tableName, row);
					cache.InsertRow(row);
				}

				void OnCompleteCached(bool success)
				{
					Session.WriteCacheEnd(tableName, success);
					cache.Finish(success);
				}

			}

			return result;
		}


		private bool IsCacheAll()
		{
			bool bCacheAll = Session.IsAutoCacheEnabled();
			return bCacheAll;
		}

		private DataResult ExecuteCacheStatement(SqlCommand CMD, AttributeList<ColumnInfo> PARAMS, int[] REC)
		{
			// A CACHE statement needs a configured CacheStore. A command whose statement is not a
			// CacheStatement yields an empty result.
			CacheDatabase cacheDb = Session.CacheStore;

			if (cacheDb == null)
			{
				throw new System.Exception("Cannot execute command from cache if it has not been configured.");
			}

			if (!(CMD.Statement is CacheStatement))
			{
				return new EmptyResult();
			}

			CacheStatement SELECTIR = (CacheStatement)CMD.Statement;

			// When t() is true or the inner statement is a select, its rows are written into the
			// cache, and an inner delete goes to ReadIntoCache. Both paths pass bSave true, so the
			// session's cache log is updated, and any other inner statement throws.
			if (SELECTIR.t() || (SELECTIR.Inner is SelectStatement))
			{
				return WriteCacheUpdate(cacheDb, CMD, PARAMS, REC, true);
			}
			else if (SELECTIR.Inner is DeleteStatement)
			{
				return ReadIntoCache(cacheDb, CMD, PARAMS, REC, true);
			}

			throw new System.Exception("Not supported cache query: " + SELECTIR.Inner.GetText());
		}

		public DataResult ReadIntoCache(CacheDatabase DB, SqlCommand CMD, AttributeList<ColumnInfo> PARAMS, int[] REC, bool bSave)
		{
			// Runs the inner statement with mode 0 and deletes each returned row from the cache
			// table. Only rows whose delete affected something are counted.
			REC[0] = 0;

			CacheStatement SIR = (CacheStatement)CMD.Statement;
			SqlCommand cacheCommand = SqlCommand.FromStatement(SIR.Inner);
			string Q = SIR.Table;

			ResultCache.SetCommand(cacheCommand);

			// convert to internal data design
			ResultCache2 newN = new ResultCache2(cacheCommand, PARAMS, Session);
			// The session's ResultCache2 is swapped for one built from the inner command and
			// restored in finally, so the outer command's helper survives success, early return
			// and failure.
			ResultCache2 oldN = Session.ResultCache;
			Session.ResultCache = newN;

			DataResult rows = null;
			try
			{
				int nCount = 0;

				int tt = 0;
				rows = ResultCache.Execute(tt, PARAMS, REC);

				// A missing cache table ends the call with an empty result, and the finally block
				// still restores the helper and closes the rows.
				if (!DB.TableExists(Q))
				{
					return new EmptyResult();
				}

				CacheSchema B = new CacheSchema(cacheCommand, Session);
				bool _1 = SIR.AlterSchema || DB.GetOptions().AlterSchema();
				bool _2 = SIR.AutoCommit || DB.GetOptions().AutoCommit();
				DB.PrepareTable(Q, B, _1, _2);

				// new schema cached?
				if (bSave)
				{
					Session.WriteCacheBegin(Q, B, false);
				}

				while (rows.Read())
				{
					DB.DeleteRow((CacheRow)rows);
					if (DB.RowsAffected() > 0)
					{
						if (bSave)
						{
							Session.WriteCacheDelete(Q, (CacheRow)rows);
						}
						nCount++;
					}
				}
				DB.Finish(true);	// flush cache

				// save tableinfo..
				if (bSave)
				{
					Session.WriteCacheEnd(Q, false);
				}

				// For example, five rows returned but only three present in the cache gives REC[0]
				// = 3.
				REC[0] = nCount;
			}
			catch (System.Exception E_)
			{
				DB.Finish(false);	// flush cache

				// save tableinfo..
				if (bSave)
				{
					Session.WriteCacheEnd(Q, false);
				}

				throw E_;
			}
			finally
			{
				Session.ResultCache = oldN;

				if (rows != null)
				{
					rows.Close();
				}
			}

			return new EmptyResult();
		}


		public DataResult WriteCacheUpdate(CacheDatabase DB, SqlCommand CMD, AttributeList<ColumnInfo> PARAMS, int[] REC, bool bSave)
		{
			// Copies the rows of the inner statement into the cache table named by the CACHE
			// statement, after an optional rename, drop, truncate and schema preparation.
			REC[0] = 0;

			CacheStatement SIR = (CacheStatement)CMD.Statement;

			// The rename runs first and SIR.Table is updated, so every later step uses the new
			// name. A statement that has only a rename ends with an empty result.
			if (SIR.RenameTo != null && SIR.RenameTo.Length > 0)
			{
				DB.RenameTable(SIR.Table, SIR.RenameTo);
				SIR.Table = SIR.RenameTo;
			}

			if (SIR.Inner == null)
			{
				return new EmptyResult();
			}

			SqlCommand cacheCommand = SqlCommand.FromStatement(SIR.Inner);

			string Q = SIR.Table;

			ResultCache.SetCommand(cacheCommand);

			// convert to internal data design
			ResultCache2 newN = new ResultCache2(cacheCommand, PARAMS, Session);
			ResultCache2 oldN = Session.ResultCache;
			Session.ResultCache = newN;

			int tt = 0;
			if (SIR.SchemaOnly)
			{
				// SIR.SchemaOnly selects schema-only fetching (mode 2), so no rows are read.
				tt = 2;
			}
			DataResult rows = ResultCache.Execute(tt, PARAMS, REC);

			CacheSchema B = new CacheSchema(cacheCommand, Session);
			// Each option is on when either the statement or the cache's defaults enable it. For
			// example, a statement without TRUNCATE still truncates when Truncate() is true.
			bool _1 = SIR.DropExisting || DB.GetOptions().DropExisting();
			bool _2 = SIR.Truncate || DB.GetOptions().Truncate();
			bool _3 = SIR.AutoCommit || DB.GetOptions().AutoCommit();
			bool _4 = SIR.AlterSchema || DB.GetOptions().AlterSchema();

			int nCount = 0;

			try
			{
				if (bSave)
				{
					Session.WriteCacheBegin(Q, B, _1);
				}

				if (_2)
				{
					DB.TruncateTable(Q);
				}

				DB.PrepareTable(Q, B, _4, _3);

				// flush index files first
				if (_1)
				{
					// With drop-existing on, DB.Ev() is called before any row is written, and each
					// row then goes through DB.C instead of InsertRow.
					DB.Ev();
				}

				while (rows.Read())
				{
					if (bSave)
					{
						Session.WriteCacheInsert(Q, (CacheRow)rows);
					}

					if (_1)
					{
						DB.C((CacheRow)rows);
					}
					else
					{
						DB.InsertRow(rows);
					}
					nCount++;
				}

				// save schema
				if (bSave)
				{
					// On success the session log is closed before the cache is finished, and
					// REC[0] receives the number of rows read.
					Session.WriteCacheEnd(Q, true);
				}

				DB.Finish(true);	// flush cache
				REC[0] = nCount;
			}
			catch (System.Exception E_)
			{
				// save schema
				if (bSave)
				{
					Session.WriteCacheEnd(Q, false);
				}

				DB.Finish(false);	// flush cache

				// When the statement set auto-commit and some rows were already written, the
				// rethrown message ends with the count, for example "... Cache update affected:
				// 12.".
				if ((nCount > 0) && (SIR.AutoCommit))
				{
					E_ = new System.Exception(StringHelper.GetMessage(E_) + " Cache update affected: " + nCount + ".");
				}

				Session.WriteLog("Cache failed: " + StringHelper.GetMessage(E_), 1);

				throw (E_);
			}
			finally
			{
				Session.ResultCache = oldN;

				// The source rows are closed on every exit from the try block.
				rows.Close();
			}

			return new EmptyResult();
		}

		private bool IsCacheTable(SqlCommand CMD)
		{
			// A command without a parsed statement never counts as a cache table. IsTempTable
			// applies the same rule.
			if (CMD.Statement == null)
			{
				return false;
			}
			string Q = CMD.Statement.Table;
			return CacheKeyUtil.IsCacheTable(Q);
		}



		private bool IsTempTable(SqlCommand CMD)
		{
			if (CMD.Statement == null)
			{
				return false;
			}
			string tableName = CMD.Statement.Table;
			return CacheKeyUtil.IsTempTable(tableName);
		}

		// Read from the cache database
		private DataResult ReadFromCache(SqlCommand CMD, int MODE, AttributeList<ColumnInfo> PARAMS, int[] REC)
		{
			CacheDatabase cacheDb = Session.CacheStore;

			if (cacheDb == null)
			{
				throw new System.Exception("Cannot execute command from cache if it has not been configured.");
			}

			return this.ExecuteReader(cacheDb, CMD, MODE, PARAMS, REC, false);
		}

		// Read from the temp database, creating it if needed
		private DataResult ReadFromTempCache(SqlCommand CMD, int MODE, AttributeList<ColumnInfo> PARAMS, int[] REC)
		{
			// The temp database is created through the session when it is absent.
			CacheDatabase cacheDb = Session.TempDatabase;

			if (cacheDb == null)
				cacheDb = Session.CreateTempDatabase();

			return this.ExecuteReader(cacheDb, CMD, MODE, PARAMS, REC, true);
		}

		/// <summary>
		/// When bTempCache=true we will access a temp database, which might not be avaialble.
		/// Caller must ensure that.
		/// </summary>
		/// <param name="DB">Cache database</param>
		/// <param name="CMD">Command</param>
		/// <param name="MODE">Fetching mode</param>
		/// <param name="PARAMS">Search parameters</param>
		/// <param name="REC">Records affected</param>
		/// <param name="bTempCache">Use the temp database if true</param>
		/// <returns>Data result</returns>
		public DataResult ExecuteReader(CacheDatabase DB, SqlCommand CMD, int MODE, AttributeList<ColumnInfo> PARAMS, int[] REC, bool bTempCache)
		{
			REC[0] = 0;

			// The normalized table name is written back into the caller's statement before the SQL
			// is produced. The temp database runs that text as is, while the cache store gets it
			// rewritten by ToCacheSql.
			string Q = this.NormalizeTableName(CMD.Statement.Table);

			// reset the table name
			CMD.Statement.Table = Q;

			// query final statement and the temp / actual table name might be different. 
			// ex: its possible that the server returns same data with "one" and "ONE" as tablenames..
			string sQuery = bTempCache ? CMD.GetText() : DB.ToCacheSql(CMD);

			// access only the required cache..
			DB.Open();

			try
			{
				// generate schema on-the-fly as needed
				if (bTempCache)
				{
					// For the temp database, when y() is set and the table is missing, a
					// schema-only CACHE statement creates it without touching the session's cache
					// log. For example, table Customers uses "CACHE SCHEMA ONLY SELECT * FROM
					// [Customers]".
					if (CMD.y() != null)
					{
						if (!DB.TableExists(Q))
						{
							string sSchemaQuery = "CACHE SCHEMA ONLY SELECT * FROM [" + Q + "]";
							try
							{
								this.WriteCacheUpdate(DB, SqlCommand.Parse(sSchemaQuery), new AttributeList<ColumnInfo>(), new int[1], false);

							}
							catch (System.Exception _ex)
							{
								Session.WriteLog("Executed query: " + sSchemaQuery + ". ", 1);
								Session.WriteLog("Temp database failed: " + StringHelper.GetMessage(_ex) + ".", 1);

								throw new System.Exception("Unable to create the table in temp database. Detail: " + StringHelper.GetMessage(_ex));
							}
						}
					}
				}

				// execute query
				if (HasResultSet(CMD))
				{
					// Reads add KeyInfo to the mode's behaviour.
					CommandBehavior eVT = ColumnLookup.BehaviorOf(MODE) | CommandBehavior.KeyInfo;
					System.Data.IDataReader reader = DB.ExecuteReader(sQuery, eVT, PARAMS);
					DataResult ds = new ReaderResult(DB, reader);
					return ds;
				}

				// Statements without a result set run as non-queries, store the affected count and
				// flush.
				REC[0] = DB.ExecuteNonQuery(sQuery, PARAMS);

				// flush db
				DB.Flush();
				return new EmptyResult();
			}
			catch (System.Exception E_)
			{
				// Failures are logged with the final SQL and a prefix that tells the temp database
				// from the cache. The database is then flushed and the exception wrapped by
				// EngineErrors.
				Session.WriteLog("Executed query: " + sQuery + ". ", 1);
				String sType = bTempCache ? "Temp database failed: " : "Cache failed: ";
				Session.WriteLog(sType + StringHelper.GetMessage(E_) + ".", 1);

				// flush db
				DB.Flush();

				throw QbXml.Transactions.EngineErrors.Wrap(E_);
			}
		}

		private SqlCommand ToCacheCommand(SqlCommand CMD)
		{
			// A command already on a cache table is returned as is. Otherwise a clone of the
			// Command field's statement gets its table renamed through CacheTableName, leaving
			// Command unchanged; the only caller passes that same field.
			if (this.IsCacheTable(CMD))
			{
				return CMD;
			}

			if (Command.Statement == null)
			{
				throw new System.Exception("Trying to execute non text command in cache.");
			}

			SqlStatement source = Command.Statement.Clone();

			source.Table = CacheKeyUtil.CacheTableName(source.Table);

			SqlCommand COMMANDRef = SqlCommand.FromStatement(source);
			return COMMANDRef;
		}

		// For cache, truncate all tables
		private DataResult TruncateCache()
		{
			// With auto-cache on, the session's CacheStore is used; otherwise a new CacheDatabase
			// is built from the session's provider and connection string. Either way, it becomes
			// the session's MetadataStore.
			CacheDatabase cacheDb = null;
			if (this.IsCacheAll())
			{
				cacheDb = Session.CacheStore;
			}
			else
			{
				cacheDb = new CacheDatabase(Session.GetCacheProvider(), Session.GetCacheConnectionString());
			}
			cacheDb.Connection = Session;

			if (Session.GetVerbosity() > 10)
				cacheDb.aip = false;

			Session.MetadataStore = cacheDb;

			// The truncate query's SQL is run through WriteCacheUpdate behind a "CACHE WITH
			// TRUNCATE " prefix, with bSave false so the session's cache log is not written.
			SqlCommand B = SqlCommand.Parse("CACHE WITH TRUNCATE " + Command.GetTruncateQuery().Sql);

			int[] nRecords = new int[1];
			DataResult select = this.WriteCacheUpdate(cacheDb, B, Parameters != null ? Parameters : new AttributeList<ColumnInfo>(), nRecords, false);

			return select;
		}

		private DataResult ReadInternalQuery(int MODE, AttributeList<ColumnInfo> PARAMS, int[] REC)
		{
			// Offline or auto-cache sessions read internal queries from CacheStore, and all others
			// read from MetadataStore. Any failure flushes that store before the error is wrapped.
			CacheDatabase cacheDb = null;
			if (this.IsOffline() || this.IsCacheAll())
			{
				cacheDb = Session.CacheStore;
			}
			else
			{
				cacheDb = Session.MetadataStore;
			}

			try
			{
				cacheDb.Open();

				string sTableName = Command.GetInternalQuery().Table;

				// execute the final..
				IDataReader reader = cacheDb.ExecuteReader(Command.GetInternalQuery().Sql, CommandBehavior.KeyInfo, Parameters);

				//get columninfo of this table

				AttributeList<MelmeTro.RSBItem> columnNames = new AttributeList<MelmeTro.RSBItem>();
				try
				{
					columnNames = Session.GetSchemaItems(sTableName);
				}
				catch (System.Exception _ex)
				{
				}

				return new ReaderResult(cacheDb, reader);
			}
			catch (System.Exception E_)
			{
				cacheDb.Flush();
				throw QbXml.Transactions.EngineErrors.Wrap(E_);
			}
		}

		private bool IsOffline()
		{
			bool bExecuteNonQuery = Session.IsOffline();
			return bExecuteNonQuery;
		}

		private DataResult ReadDesignTimeSchema()
		{
			// The design-time cache is ensured before the store is taken, and it is refreshed only
			// after the store is opened.
			Session.EnsureDesignTimeCache();

			CacheDatabase cacheDb = Session.DesignTimeStore;

			try
			{
				cacheDb.Open();

				Session.RefreshDesignTimeCache();

				// The null check comes after cacheDb.Open(), so a null store throws earlier and
				// reaches the cleanup below.
				if (cacheDb != null)
				{
					IDataReader reader = cacheDb.ExecuteReader(Command.GetDesignTimeSchemaQuery().Sql, CommandBehavior.Default, Parameters);

					ReaderResult result = new ReaderResult(cacheDb, reader);
					// Unlike the other ReaderResults here, this one is told through
					// SetCloseDatabase(false) not to close the session's DesignTimeStore.
					result.SetCloseDatabase(false);
					return result;
				}
			}
			catch (System.Exception E_)
			{
				// On any failure the six design-time tables are truncated one by one, with each
				// truncate's own error ignored, and then the store is flushed and the original
				// error wrapped.
				string[] Q = new string[] { "asys_tables", "asys_tablecolumns", "asys_procedures",
					"asys_procedureparameters", "asys_constraints", "asys_constraintcolumns" };

				for (int i = 0; i < Q.Length; i++)
				{
					try
					{
						cacheDb.TruncateTable(Q[i]);
					}
					catch (System.Exception) { }
				}

				cacheDb.Flush();

				throw QbXml.Transactions.EngineErrors.Wrap(E_);
			}

			return new EmptyResult();
		}

		private bool HasResultSet(SqlCommand CMD)
		{
			// Select, exec, design-time schema and internal queries count as having a result set.
			// Everything else is treated as a non-query throughout this class.
			return ((CMD.GetSelect() != null) || (CMD.GetExec() != null) || (CMD.GetDesignTimeSchemaQuery() != null) || (CMD.GetInternalQuery() != null));
		}

		private string NormalizeTableName(string NAME)
		{
			return CacheKeyUtil.TableKey(NAME);

		}

		/// <summary>
		/// Reads the provider's internal system tables
		/// </summary>
		/// <returns>Data result</returns>
		private DataResult ReadSystemTable()
		{
			DataResult ds = Session.CreateQueryListener(Command, Parameters);
			return ds;
		}


		public static bool IsSystemTable(SqlCommand CMD)
		{
			// Only selects are checked, and the main table is lower-cased first, so "SYS_Tables"
			// and "sys_tables" both match.
			if (CMD.GetSelect() == null) return false;

			// support capital case sys_ tables..
			string sMyTableName = CMD.GetSelect().Table.ToLower();
			return sMyTableName.StartsWith("sys_");
		}

	}
}
