/*
 * Binds a parsed SQL function call to its definition from an IdentityTracker and renders it for
 * one item. Create looks up the definition and checks the argument count, throwing RSBException
 * for an unknown function or a count outside MinArgs..MaxArgs. ToSqlString builds the arguments
 * recursively, nested functions first, and passes them to the definition's Evaluate, split
 * according to the definition's kind.
 */
using System;

namespace QbXml.Transactions
{
	public class SqlFunctionExpression
	{
		protected internal SelectFunction Function;
		protected internal IdentityTracker FunctionRegistry;
		protected internal SqlFunctionDefinition Definition;

		/// <summary>
		/// The private constructor forces construction through Create, so every instance has been
		/// validated.
		/// </summary>
		private SqlFunctionExpression() { }

		public static SqlFunctionExpression Create(SelectFunction FUNCTION, IdentityTracker REGISTRY)
		{
			SqlFunctionExpression F = new SqlFunctionExpression();
			F.FunctionRegistry = REGISTRY;
			F.Function = FUNCTION;
			F.Definition = REGISTRY.Find(FUNCTION);
			F.Validate();

			return F;
		}

		// Challenge the function definition and the argument count
		private void Validate()
		{
			SqlFunctionDefinition definition = Definition;
			if (definition == null)
				throw new MelmeTro.RSBException("sql:function", "Unknown function encountered. Function: '" + Function.Name + "'.");

			// For example, with MinArgs 1 and MaxArgs 2, three arguments fail the first check and
			// zero arguments fail the second.
			if (Function.Arguments.GetCount() > definition.MaxArgs)
				throw new MelmeTro.RSBException("sql:function", "Function '" + Function.Name + "' accepts at most " + definition.MaxArgs + " arguments.");

			if (Function.Arguments.GetCount() < definition.MinArgs)
				throw new MelmeTro.RSBException("sql:function", "Function '" + Function.Name + "' accepts at least " + definition.MinArgs + " arguments.");
		}

		public SqlFunctionDefinition GetDefinition()
		{
			SqlFunctionDefinition definition = Definition;
			return definition;
		}

		public string ToSqlString(MelmeTro.RSBItem ITEM)
		{
			string z = Build(this, ITEM);
			return z;
		}

		// Internal.. and implementation
		private static string Build(SqlFunctionExpression EXPR, MelmeTro.RSBItem ITEM)
		{
			if (((EXPR == null) || (EXPR.FunctionRegistry == null)))
				return null;

			// inspect all the terms
			SelectFunction func = EXPR.Function;

			SqlFunctionDefinition definition = EXPR.Definition;
			if (definition == null)
				return null;

			AttributeList<string> args = new AttributeList<string>();
			for (int i = 0; i < func.Arguments.GetCount(); i++)
			{
				// Columns become the item's attribute value, literals are dropped for EXPR-kind
				// definitions, and any other argument type is ignored.
				object x = func.Arguments.GetItem(i);
				if (x is SelectFunction)
				{
					// Nested functions go through Create, so they are validated and can throw
					// before the outer function is evaluated.
					args.Add(Build(SqlFunctionExpression.Create((SelectFunction)x, EXPR.FunctionRegistry), ITEM));
				}
				else if (x is SelectColumn)
				{
					args.Add(ITEM.GetAttr(((SelectColumn)x).Name));
				}
				else if (x is QueryValue)
				{
					if (definition.Kind.Equals("EXPR"))
						continue;

					args.Add(((QueryValue)x).Text);
				}
			}

			// no arguments
			if (args.Count() == 0)
			{
				// With no collected arguments, Evaluate gets a null first array and an empty rest
				// array.
				string[] none = null;
				return definition.Evaluate(ITEM, func, none, new string[] { });
			}

			// expression
			if (definition.Kind.Equals("EXPR"))
			{
				// EXPR kinds pass null as the first array and all arguments as the rest.
				return definition.Evaluate(ITEM, func, null, args.ToArray(typeof(string)));
			}

			// single argument
			if (args.Count() == 1)
			{
				// A single argument goes in the first array with an empty rest. With more
				// arguments, the first is split from the others, so [a, b, c] becomes first [a]
				// and rest [b, c].
				return definition.Evaluate(ITEM, func, args.ToArray(typeof(string)), new string[] { });
			}
			else
			{
				// first argument
				string[] first = new string[] { args.ItemAt(0) };

				// additional arguments
				string[] rest = new string[args.Count() - 1];
				ClockUtil.Copy(args.ToArray(typeof(string)), 1, rest, 0, rest.Length);

				return definition.Evaluate(ITEM, func, first, rest);
			}
		}
	}
}
