/*
 * Holds a fixed list definition made of a query mode, a number and an optional context, and
 * formats these parts as one string. Each constructor calls the next shorter one, so any part left
 * out keeps its default of 0 or null. The two obsolete Resolve methods give the same text as the
 * IListDefinition extension methods.
 */
using System;
using System.Diagnostics;

namespace MELVANIA.Connect.Requests
{
    [DebuggerDisplay( "QueryMode={QueryMode}, Number={Number.ToString(\"D3\")}, Context={Context}" )]
    public class ListDefinition : IListDefinition
    {
        public ListDefinition( string queryMode )
        {
            QueryMode = queryMode;
        }

        public ListDefinition( string queryMode, int number ) :
            this( queryMode )
        {
            Number = number;
        }

        public ListDefinition( string queryMode, int number, string context ) :
            this( queryMode, number )
        {
            Context = context;
        }

        public string QueryMode { get; }

        public int Number { get; }

        public string Context { get; }

        #region Obsolete extensions

        [Obsolete( "Use IListDefinition extension instead! (Using|Imports MELVANIA.Connect.Requests.ListDefinitionExtensions)" )]
        public string Resolve()
        {
            return Resolve( Context );
        }

        [Obsolete( "Use IListDefinition extension instead! (Using|Imports MELVANIA.Connect.Requests.ListDefinitionExtensions)" )]
        public string Resolve( string context )
        {
            // Number is padded with zeros to at least three digits, so mode "L", number 7 and
            // context "X" give "L007X". A null context adds nothing.
            return string.Format( "{0}{1:D3}{2}", QueryMode, Number, context );
        }

        #endregion
    }
}
