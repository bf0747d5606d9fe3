/*
 * Turns the WHERE criteria of a parsed command into the filter values of a QuickBooks request, one
 * named attribute at a time. GetAttr asks GetQueryAttr first and falls back to the base provider
 * when the answer is null or empty. GetQueryAttr reads the current table name and picks a branch
 * by attribute name. It hands the command's criterion tree and parameter list to one recursive
 * Append method, which writes into a fresh StringBuilder. The Append methods walk AND nodes left
 * before right, skip OR groups and stop descending once the builder holds text, so the first
 * matching comparison supplies the value. ValidateCriteria instead walks the whole tree and throws
 * on any column outside its fixed list.
 */
using System;
using System;

using MelmeTro;

namespace QbXml.Transactions
{
    /// <summary>
    /// Resolves QuickBooks query attributes from the criteria of a SELECT statement.
    /// </summary>
    class QuickBooksQueryAttributes : AttributeProviderBase
    {
        /// <summary>
        /// Each of these names is compared with the requested attrName through
        /// StringUtil.EqualsIgnoreCase in GetQueryAttr, so "qbname" and "QBName" select the same
        /// branch. A new attribute needs three things to work: a field here, an entry in ListAttrs
        /// and a branch in GetQueryAttr. Without the branch, the name falls into the final else,
        /// yields an empty string and is served by the base provider.
        /// </summary>
        private static System.String StartModifiedDateAttr = "QBStartModifiedDate";
        private static System.String EndModifiedDateAttr = "QBEndModifiedDate";
        private static System.String StartTxnDateAttr = "QBStartTxnDate";
        private static System.String EndTxnDateAttr = "QBEndTxnDate";
        private static System.String NameMatchTypeAttr = "QBNameMatchType";
        private static System.String NameAttr = "QBName";
        private static System.String EntityAttr = "QBEntity";
        private static System.String ItemAttr = "QBItem";
        private static System.String AccountAttr = "QBAccount";
        private static System.String ClassAttr = "QBClass";
        private static System.String ReferenceNumberMatchTypeAttr = "QBReferenceNumberMatchType";
        private static System.String ReferenceNumberAttr = "QBReferenceNumber";
        private static System.String MaxBalanceAttr = "QBMaxBalance";
        private static System.String MinBalanceAttr = "QBMinBalance";
        private static System.String AccountMatchTypeAttr = "QBAccountMatchType";
        private static System.String EntityMatchTypeAttr = "QBEntityMatchType";
        /// <summary>
        /// The match-type constants for entity, item and class each hold their own string. In
        /// GetQueryAttr the entity branch is tested first.
        /// </summary>
        private static System.String ItemMatchTypeAttr = "QBItemMatchType";
        private static System.String ClassMatchTypeAttr = "QBClassMatchType";
        /// <summary>
        /// Requesting this attribute does not produce a value. It runs ValidateCriteria for its
        /// side effect, which is an exception on an unsupported criteria column. Its result is
        /// always empty, so GetAttr then returns whatever the base provider gives for the same
        /// name.
        /// </summary>
        private static System.String ValidateQueryAttr = "QBValidateQuery";

        /// <summary>
        /// Takes the base provider's list and appends all nineteen names declared above, so callers
        /// see the inherited attributes and these together. The order of the Add calls has no
        /// effect inside this class: each name is looked up on its own in GetQueryAttr.
        /// </summary>
        public override AttributeList<System.String> ListAttrs()
        {
            AttributeList<System.String> theList = base.ListAttrs();
            theList.Add(StartModifiedDateAttr);
            theList.Add(EndModifiedDateAttr);
            theList.Add(StartTxnDateAttr);
            theList.Add(EndTxnDateAttr);
            theList.Add(NameMatchTypeAttr);
            theList.Add(NameAttr);
            theList.Add(EntityAttr);
            theList.Add(ItemAttr);
            theList.Add(AccountAttr);
            theList.Add(ClassAttr);
            theList.Add(ReferenceNumberMatchTypeAttr);
            theList.Add(ReferenceNumberAttr);
            theList.Add(MaxBalanceAttr);
            theList.Add(MinBalanceAttr);
            theList.Add(AccountMatchTypeAttr);
            theList.Add(EntityMatchTypeAttr);
            theList.Add(ItemMatchTypeAttr);
            theList.Add(ClassMatchTypeAttr);
            theList.Add(ValidateQueryAttr);
            return theList;
        }

        /// <summary>
        /// This class's own answer wins whenever it is non-empty; the base provider is consulted
        /// only otherwise. For example, asking for QBStartModifiedDate when the criteria hold no
        /// timemodified comparison gives "" from GetQueryAttr, and base.GetAttr is then called with
        /// the same name and context.
        /// </summary>
        public override System.String GetAttr(System.String attrName, QueryContext context)
        {
            System.String value = this.GetQueryAttr(attrName, context);
            System.String retVal;
            // Null and the empty string are treated alike here, because every branch of
            // GetQueryAttr returns a builder's text or "". An attribute whose criteria produce
            // nothing therefore always reaches the base provider.
            if (!(value != null && value.Length > 0))
            {
                value = base.GetAttr(attrName, context);
            }
            retVal = value;
            return retVal;
        }

        private System.String GetQueryAttr(System.String attrName, QueryContext context)
        {
            // Holds the current table's "tablename" attribute. Several branches below compare it
            // with "Templates" before reading any criteria.
            System.String result = "";
            // The table name is read first. Any failure while reading it is rethrown as a
            // MIRORELException with code "500", so callers see a single exception type.
            try
            {
                result = context.GetTable(true).GetAttr("tablename");
            }
            catch (System.Exception ex)
            {
                throw new MelmeTro.MIRORELException("500", StringHelper.GetMessage(ex));
            }
            // Each branch below builds its answer in a new StringBuilder, so every call starts
            // from an empty builder. The Append methods depend on that: they treat a non-empty
            // builder as "value already found".
            System.String retVal;
            if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.StartModifiedDateAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                // "Templates" is compared case-sensitively with String.Equals, unlike the
                // attribute names. For that table the start-modified-date value stays empty
                // whatever the criteria say, so the base provider answers instead.
                if (!result.Equals("Templates"))
                {
                    // Each link of the chain (command, its SELECT, its criteria) may be null, and
                    // any null leaves the builder empty. SELECT criteria are preferred. The EXEC
                    // criteria are read only when there is no SELECT or it has no criteria. Only
                    // the two modified-date attributes look at EXEC at all; every other branch
                    // reads SELECT criteria only.
                    if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                    {
                        AppendStartModifiedDate(context.Command.GetSelect().Criteria, builder, context.Parameters);
                    }
                    else if (context.Command != null && context.Command.GetExec() != null && context.Command.GetExec().Criteria != null)
                    {
                        AppendStartModifiedDate(context.Command.GetExec().Criteria, builder, context.Parameters);
                    }
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.EndModifiedDateAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                // Same "Templates" gate and SELECT-then-EXEC fallback as the start date, but the
                // upper bound comes from comparisons using < or <= on timemodified.
                if (!result.Equals("Templates"))
                {
                    if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                    {
                        AppendEndModifiedDate(context.Command.GetSelect().Criteria, builder, context.Parameters);
                    }
                    else if (context.Command != null && context.Command.GetExec() != null && context.Command.GetExec().Criteria != null)
                    {
                        AppendEndModifiedDate(context.Command.GetExec().Criteria, builder, context.Parameters);
                    }
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.StartTxnDateAttr))
            {
                // Transaction dates are not gated on the "Templates" table, and they come from
                // SELECT criteria only. With no SELECT or no criteria the answer is "" and GetAttr
                // defers to the base provider.
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendStartTxnDate(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.EndTxnDateAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendEndTxnDate(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.NameMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                // The name and name-match-type attributes share the "Templates" gate, so for that
                // table neither is filled from the criteria.
                if (!result.Equals("Templates"))
                {
                    if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                    {
                        // AppendNameMatchType can throw MIRORELException with code
                        // "QBQueryValidation" when a name, fullname or parentname comparison uses
                        // an operator other than = or LIKE. So requesting this attribute can fail
                        // even though requesting QBName for the same criteria does not.
                        AppendNameMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                    }
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ReferenceNumberMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                // Like the name match type, AppendReferenceNumberMatchType throws
                // "QBQueryValidation" for an unsupported operator on referencenumber or refnumber,
                // while the QBReferenceNumber branch silently ignores such a comparison.
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendReferenceNumberMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.MaxBalanceAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                // The maximum balance comes from balance < or <=, and the minimum below from
                // balance > or >=. Both read the same balance column, so "balance >= 10 AND
                // balance <= 50" fills QBMinBalance with 10 and QBMaxBalance with 50.
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendMaxBalance(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.MinBalanceAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendMinBalance(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.NameAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (!result.Equals("Templates"))
                {
                    if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                    {
                        AppendName(context.Command.GetSelect().Criteria, builder, context.Parameters);
                    }
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.EntityAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    // The entity, item, account and class values are returned with one leading and
                    // one trailing % trimmed. The matching *MatchType attributes below tell
                    // whether the value is a name or an ID and whether children are included.
                    AppendEntity(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ItemAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendItem(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.AccountAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendAccount(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ClassAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendClass(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ReferenceNumberAttr))
            {
                System.Text.StringBuilder builder2 = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendReferenceNumber(context.Command.GetSelect().Criteria, builder2, context.Parameters);
                }
                retVal = builder2.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.AccountMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendAccountMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.EntityMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendEntityMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ItemMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendItemMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ClassMatchTypeAttr))
            {
                System.Text.StringBuilder builder = new System.Text.StringBuilder();
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    AppendClassMatchType(context.Command.GetSelect().Criteria, builder, context.Parameters);
                }
                retVal = builder.ToString();
            }
            else if (StringUtil.EqualsIgnoreCase(attrName, QuickBooksQueryAttributes.ValidateQueryAttr))
            {
                // This branch fills no builder. ValidateCriteria either returns normally or
                // throws, and the attribute's value is always the empty string.
                if (context.Command != null && context.Command.GetSelect() != null && context.Command.GetSelect().Criteria != null)
                {
                    ValidateCriteria(context.Command.GetSelect().Criteria, context.Parameters);
                }
                retVal = "";
            }
            else
            {
                // An unrecognised attribute name is not an error here. It yields "", and GetAttr
                // then asks the base provider.
                retVal = "";
            }
            return retVal;
        }

        /// <summary>
        /// Conditions joined by OR give no QuickBooks filter: one side's value would drop the other
        /// side's rows, so their rows are filtered locally.
        /// </summary>
        private static bool IsOrGroup(ICriterion criterion)
        {
            return criterion is CompoundCriterion && ((CompoundCriterion)criterion).IsOr;
        }

        /// <summary>
        /// The builder is shared by every level of the recursion and doubles as the "found" flag.
        /// The Length check at entry makes every later node return at once after a comparison has
        /// written text. Any node that is not a CompoundCriterion is cast to ComparisonCriterion,
        /// so the tree must hold only those two kinds.
        /// </summary>
        private static void AppendStartModifiedDate(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                // Each side of an AND is searched, agk before E; an OR group is skipped.
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendStartModifiedDate(compound.Left, builder, parameters);
                    AppendStartModifiedDate(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    // Only the timemodified column counts, and > and >= are not told apart: both
                    // give the same start value. For example, "timemodified > 'X' AND timemodified
                    // >= 'Y'" yields 'X', the leftmost match, and 'Y' is never looked at.
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "timemodified"))
                    {
                        if (comparison.Operator.Equals(">") || comparison.Operator.Equals(">="))
                        {
                            // When the right side is a parameter and the parameter list has an
                            // entry of that name with a non-null Value, that value, turned into
                            // text by String.Concat, replaces the right side. If there is no such
                            // entry, or the list is null, the right side's own Text is appended as
                            // it stands.
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            // The text is appended unchanged, with no parsing or reformatting. If
                            // it is empty, the builder stays empty and a later timemodified
                            // comparison may still supply the value.
                            builder.Append(value.Text);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// The guard sits differently here than in the other Append methods. The length and OR
        /// check protects only the descent into a compound node; a comparison reached directly is
        /// examined and may append whatever the builder already holds.
        /// </summary>
        private static void AppendEndModifiedDate(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (criterion is CompoundCriterion)
            {
                if (builder.Length == 0 && !IsOrGroup(criterion))
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendEndModifiedDate(compound.Left, builder, parameters);
                    AppendEndModifiedDate(compound.Right, builder, parameters);
                }
            }
            else
            {
                ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                if (ColumnNameComparer.AreEqual(comparison.Left.Text, "timemodified"))
                {
                    // Both < and <= map to the same end value; the operator's strictness is not
                    // passed on. Other operators on timemodified, such as =, contribute nothing to
                    // either bound.
                    if (comparison.Operator.Equals("<") || comparison.Operator.Equals("<="))
                    {
                        QueryValue value = comparison.Right;
                        if (comparison.Right.IsParameter() && parameters != null)
                        {
                            ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                            if (parameter != null && parameter.Value != null)
                            {
                                ValueKind kind = ValueKind.String;
                                value = new QueryValue(System.String.Concat(parameter.Value), kind);
                            }
                        }
                        builder.Append(value.Text);
                    }
                }
            }
        }

        /// <summary>
        /// The transaction-date column is accepted under two names, date and txndate, compared
        /// through ColumnNameComparer. For example, "txndate &gt;= :from" with a parameter named
        /// from whose Value is set appends that value's text.
        /// </summary>
        private static void AppendStartTxnDate(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendStartTxnDate(compound.Left, builder, parameters);
                    AppendStartTxnDate(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    // A date comparison with = is not picked up by either the start or the end
                    // transaction date, so it gives no filter value here.
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "date") || ColumnNameComparer.AreEqual(comparison.Left.Text, "txndate"))
                    {
                        if (comparison.Operator.Equals(">") || comparison.Operator.Equals(">="))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            builder.Append(value.Text);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Mirror of AppendStartTxnDate for the upper bound: date or txndate with &lt; or &lt;=,
        /// first match in left-to-right order, OR groups skipped.
        /// </summary>
        private static void AppendEndTxnDate(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendEndTxnDate(compound.Left, builder, parameters);
                    AppendEndTxnDate(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "date") || ColumnNameComparer.AreEqual(comparison.Left.Text, "txndate"))
                    {
                        if (comparison.Operator.Equals("<") || comparison.Operator.Equals("<="))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            builder.Append(value.Text);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Sets the match type for the Name filter from the first name, fullname or parentname
        /// comparison. parentname always yields STARTSWITH, whatever the operator or wildcards. For
        /// the others, "=" yields EXACT, and for LIKE the position of % decides. For example,
        /// '%abc%' gives CONTAINS, '%abc' gives ENDSWITH, 'abc%' gives STARTSWITH, and 'abc' gives
        /// EXACT. Conditions joined by OR give none, as in AppendName.
        /// </summary>
        private static void AppendNameMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            // The match type is chosen without trimming, so the % signs in the raw value decide
            // it. The value itself is trimmed separately in AppendName.
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendNameMatchType(compound.Left, builder, parameters);
                    AppendNameMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "name") || ColumnNameComparer.AreEqual(comparison.Left.Text, "fullname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname"))
                    {
                        // Only comparisons reached while the builder is still empty are checked.
                        // An unsupported operator on a name column that comes after a match, or
                        // sits inside an OR group, is not reported by this method.
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            // For a bare '%' the value both starts and ends with %, so the match
                            // type is CONTAINS. A value with no % under LIKE falls through to
                            // EXACT, the same result as =.
                            String result = value.Text;
                            // parentname is tested before the operator, so "parentname = 'abc'"
                            // also gives STARTSWITH. This pairs with AppendName appending ":" to
                            // the parentname value.
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname"))
                            {
                                builder.Append("STARTSWITH");
                            }
                            else if (comparison.Operator.Equals("="))
                            {
                                builder.Append("EXACT");
                            }
                            else if (result.StartsWith("%") && result.EndsWith("%"))
                            {
                                builder.Append("CONTAINS");
                            }
                            else if (result.StartsWith("%"))
                            {
                                builder.Append("ENDSWITH");
                            }
                            else if (result.EndsWith("%"))
                            {
                                builder.Append("STARTSWITH");
                            }
                            else
                            {
                                builder.Append("EXACT");
                            }
                        }
                        else
                        {
                            throw new MelmeTro.MIRORELException("QBQueryValidation", comparison.Operator + " is not supported for the Name column. Only = and LIKE may be used.");
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same rules as the name match type, without the parentname case, for the two
        /// reference-number column names. For example, "refnumber LIKE '12%'" gives STARTSWITH,
        /// "refnumber LIKE '%12'" gives ENDSWITH and "refnumber = '12%'" gives EXACT, because = is
        /// tested before the wildcards.
        /// </summary>
        private static void AppendReferenceNumberMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendReferenceNumberMatchType(compound.Left, builder, parameters);
                    AppendReferenceNumberMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "referencenumber") || ColumnNameComparer.AreEqual(comparison.Left.Text, "refnumber"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            // The = check comes first, so a % inside an = comparison is treated as
                            // a literal character for the match type. AppendReferenceNumber still
                            // trims it from the value.
                            if (comparison.Operator.Equals("="))
                            {
                                builder.Append("EXACT");
                            }
                            else if (result.StartsWith("%") && result.EndsWith("%"))
                            {
                                builder.Append("CONTAINS");
                            }
                            else if (result.StartsWith("%"))
                            {
                                builder.Append("ENDSWITH");
                            }
                            else if (result.EndsWith("%"))
                            {
                                builder.Append("STARTSWITH");
                            }
                            else
                            {
                                builder.Append("EXACT");
                            }
                        }
                        else
                        {
                            throw new MelmeTro.MIRORELException("QBQueryValidation", comparison.Operator + " is not supported for the ReferenceNumber column. Only = and LIKE may be used.");
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Takes the first balance comparison using &gt; or &gt;= outside any OR group as the
        /// minimum. For example, "balance &gt; 100" appends "100". The exclusive bound is passed on
        /// as if it were inclusive.
        /// </summary>
        private static void AppendMinBalance(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendMinBalance(compound.Left, builder, parameters);
                    AppendMinBalance(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "balance"))
                    {
                        if (comparison.Operator.Equals(">") || comparison.Operator.Equals(">="))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            builder.Append(value.Text);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Takes the first balance comparison using &lt; or &lt;= as the maximum, following the
        /// same walk and parameter substitution as AppendMinBalance. An equality such as "balance =
        /// 5" fills neither bound.
        /// </summary>
        private static void AppendMaxBalance(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendMaxBalance(compound.Left, builder, parameters);
                    AppendMaxBalance(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "balance"))
                    {
                        if (comparison.Operator.Equals("<") || comparison.Operator.Equals("<="))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            builder.Append(value.Text);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the Name filter value for the same columns and operators as
        /// AppendNameMatchType, with one leading and one trailing % removed. For example, '%abc%'
        /// becomes 'abc'. For parentname, a ":" is appended unless already present, so 'Acme%'
        /// becomes 'Acme:'. Conditions joined by OR give no filter: their rows are filtered locally.
        /// </summary>
        private static void AppendName(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendName(compound.Left, builder, parameters);
                    AppendName(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "name") || ColumnNameComparer.AreEqual(comparison.Left.Text, "fullname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname"))
                    {
                        // Comparisons with other operators are skipped here without error. The
                        // exception for them comes from AppendNameMatchType when the match type is
                        // requested.
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            // One trailing % is removed first, then one leading %. For example,
                            // '%%abc%' becomes '%abc' and then 'abc'. A bare '%' becomes "" after
                            // the first step, which leaves the builder empty, so a later name
                            // comparison may still supply the value.
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            // The ":" is added after trimming and only when the value does not
                            // already end in one. So "parentname = 'abc'" yields 'abc:' and 'abc:'
                            // stays as it is.
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") && !result.EndsWith(":"))
                            {
                                result += ":";
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the reference-number filter value from the first referencenumber or refnumber
        /// comparison using = or LIKE outside any OR group. One trailing and one leading % are
        /// removed: "refnumber LIKE '%12%'" gives '12' and "refnumber = 'A7'" gives 'A7'. Other
        /// operators are skipped here; the error for them is raised only by
        /// AppendReferenceNumberMatchType.
        /// </summary>
        private static void AppendReferenceNumber(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendReferenceNumber(compound.Left, builder, parameters);
                    AppendReferenceNumber(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "referencenumber") || ColumnNameComparer.AreEqual(comparison.Left.Text, "refnumber"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the entity filter value from the first entity or entityid comparison using = or
        /// LIKE, trimmed like the name value. For example, "entity LIKE 'abc%'" gives 'abc'.
        /// AppendEntityMatchType, asked separately, reports NameWithChildren for that same
        /// comparison.
        /// </summary>
        private static void AppendEntity(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendEntity(compound.Left, builder, parameters);
                    AppendEntity(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    // Both the name column and the ID column feed the same attribute. Whether the
                    // text is a name or an ID is carried only by the separate QBEntityMatchType
                    // value.
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "entity") || ColumnNameComparer.AreEqual(comparison.Left.Text, "entityid"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") && !result.EndsWith(":"))
                            {
                                result += ":";
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the item filter value from the first itemname or itemid comparison using = or
        /// LIKE, with one trailing and one leading % removed. For example, "itemid = :p" appends
        /// the text of the parameter p's Value when the parameter list holds it.
        /// </summary>
        private static void AppendItem(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendItem(compound.Left, builder, parameters);
                    AppendItem(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "itemname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "itemid"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") && !result.EndsWith(":"))
                            {
                                result += ":";
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the account filter value from the first accountname or accountid comparison
        /// using = or LIKE, with the same % trimming as the other reference filters. For example,
        /// "accountname LIKE '%abc'" gives 'abc', and its match type is NameWithChildren.
        /// </summary>
        private static void AppendAccount(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendAccount(compound.Left, builder, parameters);
                    AppendAccount(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "accountname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountid"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") && !result.EndsWith(":"))
                            {
                                result += ":";
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Supplies the class filter value from the first classname or classid comparison using =
        /// or LIKE, trimmed the same way. Comparisons on these columns with other operators are
        /// skipped without error; ValidateCriteria accepts these columns whatever the operator.
        /// </summary>
        private static void AppendClass(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendClass(compound.Left, builder, parameters);
                    AppendClass(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "classname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "classid"))
                    {
                        if (comparison.Operator.Equals("=") || ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                        {
                            QueryValue value = comparison.Right;
                            if (comparison.Right.IsParameter() && parameters != null)
                            {
                                ColumnInfo parameter = ColumnLookup.Find(parameters, comparison.Right.Text);
                                if (parameter != null && parameter.Value != null)
                                {
                                    ValueKind kind = ValueKind.String;
                                    value = new QueryValue(System.String.Concat(parameter.Value), kind);
                                }
                            }
                            String result = value.Text;
                            if (result.EndsWith("%"))
                            {
                                result = StringUtil.Substring(result, 0, result.Length - 1);
                            }
                            if (result.StartsWith("%"))
                            {
                                result = StringUtil.Substring(result, 1, result.Length);
                            }
                            if (ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") && !result.EndsWith(":"))
                            {
                                result += ":";
                            }
                            builder.Append(result);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Maps the first usable entity comparison to a match type. entity with = gives "Name",
        /// entity with LIKE gives "NameWithChildren", and entityid gives "ID" or "IDWithChildren"
        /// likewise. The value is not examined, so "entity LIKE 'abc'" still gives
        /// NameWithChildren.
        /// </summary>
        private static void AppendEntityMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendEntityMatchType(compound.Left, builder, parameters);
                    AppendEntityMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    // A comparison on these columns with any other operator appends nothing and
                    // raises no error. The builder stays empty, and a later entity comparison may
                    // still decide the match type.
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "entity") && comparison.Operator.Equals("="))
                    {
                        builder.Append("Name");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "entity") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("NameWithChildren");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "entityid") && comparison.Operator.Equals("="))
                    {
                        builder.Append("ID");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "entityid") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("IDWithChildren");
                    }
                }
            }
        }

        /// <summary>
        /// Same mapping as AppendEntityMatchType for accountname and accountid. For example,
        /// "accountid LIKE :p" gives "IDWithChildren" whatever the parameter holds, since only the
        /// column and operator are read.
        /// </summary>
        private static void AppendAccountMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendAccountMatchType(compound.Left, builder, parameters);
                    AppendAccountMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "accountname") && comparison.Operator.Equals("="))
                    {
                        builder.Append("Name");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "accountname") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("NameWithChildren");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "accountid") && comparison.Operator.Equals("="))
                    {
                        builder.Append("ID");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "accountid") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("IDWithChildren");
                    }
                }
            }
        }

        /// <summary>
        /// Same mapping for itemname and itemid. It reads the same comparison that AppendItem reads
        /// when that comparison uses = or LIKE, because both walk the tree in the same order with
        /// the same OR and first-match rules.
        /// </summary>
        private static void AppendItemMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendItemMatchType(compound.Left, builder, parameters);
                    AppendItemMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "itemname") && comparison.Operator.Equals("="))
                    {
                        builder.Append("Name");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "itemname") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("NameWithChildren");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "itemid") && comparison.Operator.Equals("="))
                    {
                        builder.Append("ID");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "itemid") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("IDWithChildren");
                    }
                }
            }
        }

        /// <summary>
        /// Same mapping for classname and classid, giving Name, NameWithChildren, ID or
        /// IDWithChildren from the column and operator alone.
        /// </summary>
        private static void AppendClassMatchType(ICriterion criterion, System.Text.StringBuilder builder, AttributeList<ColumnInfo> parameters)
        {
            if (builder.Length == 0 && !IsOrGroup(criterion))
            {
                if (criterion is CompoundCriterion)
                {
                    CompoundCriterion compound = (CompoundCriterion)criterion;
                    AppendClassMatchType(compound.Left, builder, parameters);
                    AppendClassMatchType(compound.Right, builder, parameters);
                }
                else
                {
                    ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                    if (ColumnNameComparer.AreEqual(comparison.Left.Text, "classname") && comparison.Operator.Equals("="))
                    {
                        builder.Append("Name");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "classname") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("NameWithChildren");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "classid") && comparison.Operator.Equals("="))
                    {
                        builder.Append("ID");
                    }
                    else if (ColumnNameComparer.AreEqual(comparison.Left.Text, "classid") && ColumnNameComparer.AreEqual(comparison.Operator, "LIKE"))
                    {
                        builder.Append("IDWithChildren");
                    }
                }
            }
        }

        /// <summary>
        /// Unlike the Append methods, this walks the entire tree: it does not stop early and it
        /// does descend into OR groups. So every comparison's column is checked, and the first
        /// unlisted one found in left-to-right order throws. Only the left-hand column name is
        /// examined; operators and right-hand values are not checked here.
        /// </summary>
        private static void ValidateCriteria(ICriterion criterion, AttributeList<ColumnInfo> parameters)
        {
            if (criterion is CompoundCriterion)
            {
                CompoundCriterion compound = (CompoundCriterion)criterion;
                ValidateCriteria(compound.Left, parameters);
                ValidateCriteria(compound.Right, parameters);
            }
            else
            {
                ComparisonCriterion comparison = (ComparisonCriterion)criterion;
                // Column names go through ColumnNameComparer, the same comparer the Append methods
                // use. A column handled by an Append method must also be listed here, or
                // requesting QBValidateQuery rejects any query that uses it.
                if (ColumnNameComparer.AreEqual(comparison.Left.Text, "account") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountspayable") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountspayableid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountsreceivable") || ColumnNameComparer.AreEqual(comparison.Left.Text, "accountsreceivableid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "activestatus") || ColumnNameComparer.AreEqual(comparison.Left.Text, "balance") || ColumnNameComparer.AreEqual(comparison.Left.Text, "billid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "billpaymentid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "buildassemblyid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "ccchargeid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "cccreditid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "checkid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "class") || ColumnNameComparer.AreEqual(comparison.Left.Text, "classid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "classname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "creditmemoid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "customerid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "customername") || ColumnNameComparer.AreEqual(comparison.Left.Text, "date") || ColumnNameComparer.AreEqual(comparison.Left.Text, "depositid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "deposittoaccount") || ColumnNameComparer.AreEqual(comparison.Left.Text, "deposittoaccountid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "deposittoaccountname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "employeename") || ColumnNameComparer.AreEqual(comparison.Left.Text, "employeeid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "endmodifieddate") || ColumnNameComparer.AreEqual(comparison.Left.Text, "endtxndate") || ColumnNameComparer.AreEqual(comparison.Left.Text, "entity") || ColumnNameComparer.AreEqual(comparison.Left.Text, "entityid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "estimateid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "fullname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "id") || ColumnNameComparer.AreEqual(comparison.Left.Text, "includejobs") || ColumnNameComparer.AreEqual(comparison.Left.Text, "inventoryadjustmentid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "invoiceid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "isactive") || ColumnNameComparer.AreEqual(comparison.Left.Text, "ispaid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "itemid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "itemname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "itemreceiptid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "lineaccount") || ColumnNameComparer.AreEqual(comparison.Left.Text, "lineaccountid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "lineentityname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "lineentityid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "journalentryid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "maxbalance") || ColumnNameComparer.AreEqual(comparison.Left.Text, "minbalance") || ColumnNameComparer.AreEqual(comparison.Left.Text, "name") || ColumnNameComparer.AreEqual(comparison.Left.Text, "namematch") || ColumnNameComparer.AreEqual(comparison.Left.Text, "namematchtype") || ColumnNameComparer.AreEqual(comparison.Left.Text, "parentname") || ColumnNameComparer.AreEqual(comparison.Left.Text, "payee") || ColumnNameComparer.AreEqual(comparison.Left.Text, "payeeid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "payeename") || ColumnNameComparer.AreEqual(comparison.Left.Text, "payeestatus") || ColumnNameComparer.AreEqual(comparison.Left.Text, "postingstatus") || ColumnNameComparer.AreEqual(comparison.Left.Text, "purchaseorderid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "receivepaymentid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "referencenumber") || ColumnNameComparer.AreEqual(comparison.Left.Text, "refnumber") || ColumnNameComparer.AreEqual(comparison.Left.Text, "salesorderid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "salesreceiptid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "startmodifieddate") || ColumnNameComparer.AreEqual(comparison.Left.Text, "starttxndate") || ColumnNameComparer.AreEqual(comparison.Left.Text, "timemodified") || ColumnNameComparer.AreEqual(comparison.Left.Text, "transferinventoryid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "type") || ColumnNameComparer.AreEqual(comparison.Left.Text, "vendorcreditid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "vendorid") || ColumnNameComparer.AreEqual(comparison.Left.Text, "vendorname"))
                {
                }
                else
                {
                    // The error code here is "QueryValidation", distinct from the
                    // "QBQueryValidation" code raised for unsupported operators in the match-type
                    // methods. The message embeds comparison.Left through string concatenation.
                    throw new MelmeTro.MIRORELException("QueryValidation", "QuickBooks only allows certain columns to be used as criteria in a SELECT statement. " + comparison.Left + " is not recognized as a valid criteria column in QuickBooks.");
                }
            }
        }
    }
}
