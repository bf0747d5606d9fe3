// Stands in for the integration engine: an example host that runs one of 003_MelmeTro's operations (or
// formatters) the way the engine does, and prints what it pushes.
//
//   RsbHost <operation> name=value ...      run the operation with these inputs (a repeated name adds a value;
//                                           name#i=value gives name its i-th value, from 1)
//   RsbHost <operation> -info               print the operation's <rsb:info> description
//   RsbHost <formatter> value=... param=... run a formatter (e.g. getitemcount) on the values with the parameters
//
// Operations are named as the operations' own calls name them (qbAddCustomer runs MelmeTro.QbOps.AddCustomer,
// quickbooksadoSearch runs MelmeTro.QuickbooksadoOps.Search); a name=value whose name starts with
// "_connection." or "_query." goes into that session record instead of the inputs.

using System;
using System.Collections.Generic;
using MelmeTro;
using QbXml.Transactions;

namespace RsbHost
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            int rc = Execute(args);
            // A search left open for its next page keeps its QuickBooks session thread until the engine's
            // CloseConnections; this one-shot host ends the process instead.
            Environment.Exit(rc);
            return rc;
        }

        private static int Execute(string[] args)
        {
            if (args.Length == 0)
            {
                Console.Error.WriteLine("usage: RsbHost <operation|formatter> [-info] [name=value ...]");
                return 2;
            }
            string name = args[0];
            try
            {
                Type formatter = FindFormatter(name);
                if (formatter != null)
                {
                    return RunFormatter((RSBFormatter)Activator.CreateInstance(formatter), args);
                }
                Type operation = QbRequestContext.FindOperation(name);
                if (operation == null)
                {
                    Console.Error.WriteLine("error: no operation or formatter named '" + name + "'.");
                    return 2;
                }
                if (args.Length > 1 && args[1] == "-info")
                {
                    Console.WriteLine(((MIRORELOperation)Activator.CreateInstance(operation)).Info());
                    return 0;
                }

                QbSessionScope session = new QbSessionScope();
                QbItemWrapper input = new QbItemWrapper();
                for (int i = 1; i < args.Length; i++)
                {
                    string key, value;
                    Split(args[i], out key, out value);
                    int dot = key.IndexOf('.');
                    if (key.StartsWith("_") && dot > 0)
                    {
                        session.GetRecord(key.Substring(0, dot))[key.Substring(dot + 1)] = value;
                    }
                    else if (char.IsDigit(key[key.Length - 1]) && key.IndexOf('#') > 0)
                    {
                        input.SetAttr(key, value);
                    }
                    else
                    {
                        input.SetAttr(key, value, input.GetAttrCount(key));
                    }
                }
                Printer printer = new Printer();
                QbRequestContext.Run(name, input, printer, session);
                Console.WriteLine(printer.Count + " item(s).");
                return 0;
            }
            catch (RSBException e)
            {
                Console.Error.WriteLine("error " + e.GetCode() + ": " + e.Message);
                return 1;
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("error: " + e.Message);
                return 1;
            }
        }

        private static void Split(string arg, out string key, out string value)
        {
            int eq = arg.IndexOf('=');
            if (eq <= 0)
            {
                throw new ArgumentException("expected name=value, got '" + arg + "'.");
            }
            key = arg.Substring(0, eq);
            value = arg.Substring(eq + 1);
        }

        /// <summary>The formatter class of that name in MelmeTro.Formatters (matched without regard to case), or null.</summary>
        private static Type FindFormatter(string name)
        {
            foreach (Type t in typeof(QbRequestContext).Assembly.GetTypes())
            {
                if (t.Namespace == "MelmeTro.Formatters" && string.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase)
                    && typeof(RSBFormatter).IsAssignableFrom(t))
                {
                    return t;
                }
            }
            return null;
        }

        private static int RunFormatter(RSBFormatter formatter, string[] args)
        {
            if (args.Length > 1 && args[1] == "-info")
            {
                Console.WriteLine(formatter.Info());
                return 0;
            }
            List<string> values = new List<string>();
            List<string> parameters = new List<string>();
            for (int i = 1; i < args.Length; i++)
            {
                string key, value;
                Split(args[i], out key, out value);
                if (key == "value") values.Add(value);
                else if (key == "param") parameters.Add(value);
                else throw new ArgumentException("a formatter takes value= and param=, not '" + key + "'.");
            }
            Console.WriteLine(formatter.Format(values.ToArray(), parameters.ToArray()));
            return 0;
        }

        /// <summary>Prints each pushed item's attributes, one per line, multi-valued ones with their position.</summary>
        private class Printer : RSBCallback
        {
            public int Count;

            public void FireItem(RSBItem item)
            {
                Count++;
                Console.WriteLine("item " + Count + ":");
                foreach (string attr in item.ListAttrs())
                {
                    int n = item.GetAttrCount(attr);
                    for (int i = 0; i < n; i++)
                    {
                        Console.WriteLine("  " + attr + (n > 1 ? "#" + (i + 1) : "") + " = " + item.GetAttr(attr, i));
                    }
                }
            }
        }
    }
}
