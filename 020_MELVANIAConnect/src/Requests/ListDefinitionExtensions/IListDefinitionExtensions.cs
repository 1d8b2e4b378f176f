/*
 * Extension methods that format any IListDefinition as query mode, three-digit number and context,
 * or copy it with a new context.
 */
namespace MELVANIA.Connect.Requests.ListDefinitionExtensions
{
    public static class IListDefinitionExtensions
    {
        public static string Resolve( this IListDefinition listDefinition )
        {
            return Resolve( listDefinition, listDefinition.Context );
        }

        public static string Resolve( this IListDefinition listDefinition, string context )
        {
            return string.Format( "{0}{1:D3}{2}", listDefinition.QueryMode, listDefinition.Number, context );
        }

        public static IListDefinition ChangeContext( this IListDefinition listDefinition, string context )
        {
            // The copy is always a new ListDefinition, whatever type the source is, and the source
            // is left unchanged.
            return new ListDefinition( listDefinition.QueryMode, listDefinition.Number, context );
        }
    }
}
