/*
 * Acts as the ADO.NET provider factory that creates this provider's connection, command,
 * parameter, adapter, command builder and connection-string builder through the shared Instance.
 * Entity Framework support is optional. The static constructor tries to resolve DbProviderServices
 * by name. GetService answers only when asked for that exact type, and then loads a companion
 * entities assembly and returns its static Instance field by reflection.
 */
using System.Data.Common;
using System.Security;
using System.Security.Permissions;

namespace System.Data.RSSBus.QuickBooks
{
    public class QuickBooksProviderFactory : DbProviderFactory, IServiceProvider
    {
        /// <summary>
        /// Null when System.Data.Entity cannot be resolved, because throwOnError is false;
        /// GetService then has no real type to match.
        /// </summary>
        private static readonly Type DbProviderServicesType;
        /// <summary>
        /// Field initializers run before the static constructor body, so this instance exists
        /// before DbProviderServicesType is assigned.
        /// </summary>
        public static QuickBooksProviderFactory Instance = new QuickBooksProviderFactory();

        static QuickBooksProviderFactory()
        {
            DbProviderServicesType = Type.GetType("System.Data.Common.DbProviderServices, System.Data.Entity, Version=3.5.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089", false);
        }
        public override DbConnection CreateConnection()
        {
            var connection = new QuickBooksConnection();
            return connection;
        }

        public override DbCommand CreateCommand()
        {
            var command = new QuickBooksCommand();
            return command;
        }

        public override DbConnectionStringBuilder CreateConnectionStringBuilder()
        {
            var builder = new QuickBooksConnectionStringBuilder();
            return builder;
        }

        public override DbParameter CreateParameter()
        {
            var parameter = new QuickBooksParameter();
            return parameter;
        }

        public override DbDataAdapter CreateDataAdapter()
        {
            var adapter = new QuickBooksDataAdapter();
            return adapter;
        }

        public override DbCommandBuilder CreateCommandBuilder()
        {
            var builder = new QuickBooksCommandBuilder();
            return builder;
        }

        /// <summary>
        /// Code-access permissions and data-source enumeration are not provided; callers get
        /// NotSupportedException.
        /// </summary>
        public override CodeAccessPermission CreatePermission(PermissionState state)
        {
            throw new NotSupportedException();
        }

        public override DbDataSourceEnumerator CreateDataSourceEnumerator()
        {
            throw new NotSupportedException();
        }

        object IServiceProvider.GetService(Type serviceType)
        {
            if (serviceType == DbProviderServicesType)
            {
                // Assembly.Load throws if the companion assembly cannot be found, so a
                // DbProviderServices request fails with an exception rather than returning null.
                var entitiesAssembly = System.Reflection.Assembly.Load("System.Data.RSSBus.QuickBooks.Entities, Version=3.0.0.0, Culture=neutral, PublicKeyToken=cdc168f89cffe9cf");
                var dbProviderServicesType = entitiesAssembly.GetType("System.Data.RSSBus.QuickBooks.QuickBooksProviderServices");
                if (dbProviderServicesType != null)
                {
                    // Looks up a public field named Instance; it is read with a null target, which
                    // only works for a static field.
                    var instanceField = dbProviderServicesType.GetField("Instance");
                    if (instanceField != null)
                    {
                        var instance = instanceField.GetValue(null);
                        return instance;
                    }
                }
            }
            // Every other service type gets null, the IServiceProvider way of saying the service
            // is unavailable.
            const object nul = null;
            return nul;
        }
    }
}
