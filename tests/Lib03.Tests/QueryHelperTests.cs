using System.Collections.Generic;
using Lib03.Query;
using Lib04.Query;
using PatConstants;
using Xunit;

namespace Lib03.Tests
{
    public class QueryHelperTests
    {
        private static FilterItemDescriptor[] Filters() => new[]
        {
            new FilterItemDescriptor("P6.AKTE_NR", "A", new Dictionary<string, string> { { "A", "1" }, { "B", "2" } }),
            new FilterItemDescriptor("", "B", "skipped"),
            new FilterItemDescriptor("P6.AKTE_TITEL", "C", "Patent"),
        };

        [Fact]
        public void AQueryTravelsAsBase64AndComesBackWhole()
        {
            var helper = new QueryHelper("F1", "P6.AKTE", new[] { new ListItemDescriptor("NR", "Number") }, Filters(),
                                         "A and C", null, "pre", null, ignoreRowCount: true, customizable: true, caption: "Files");
            string text = helper;

            var back = new QueryHelper("F1", QueryHelper.Convert(text));
            Assert.Equal("P6.AKTE", back.TargetContext);
            Assert.Equal("A and C", back.BoolOp);
            Assert.Equal("pre", back.PreCondition);
            Assert.True(back.IgnoreRowCount);
            Assert.True(back.Customizable);
            Assert.Equal("Files", back.Caption);
            Assert.Equal("Number", Assert.Single(back.ListItems).Caption);
            Assert.Equal(3, back.FilterItems.Count);
            Assert.Null(QueryHelper.Convert((string)null));
            Assert.Null(QueryHelper.ToQueryDescriptor(42));
        }

        [Fact]
        public void TheFilterTableCarriesTheItemsAndTheListKey()
        {
            var helper = new QueryHelper("F1", "P6.AKTE", "LIST1", Filters(), "A and C", preCondition: "pre");

            var dt = helper.Convert(enumListDefinitionMode.UsePKey);

            Assert.Equal(2, dt.Rows.Count);
            Assert.Equal("P6.AKTE_NR", dt[0].FILTER);
            Assert.Equal("<A>1</A><B>2</B>", dt[0].VALUESXMLNODE);
            Assert.Equal("P6.AKTE", dt.ExtendedProperties["Context"]);
            Assert.Equal("A and C", dt.ExtendedProperties["BoolOp"]);
            Assert.Equal("LIST1", dt.ExtendedProperties["ListKey"]);
            Assert.Equal("pre", dt.ExtendedProperties["PreCondition"]);
        }

        [Fact]
        public void WithoutAListKeyTheTableCarriesAnInlineListDefinition()
        {
            var helper = new QueryHelper("F1", "DOC", new[] { new ListItemDescriptor("NR", "Number") }, Filters());

            var dt = helper.Convert(enumListDefinitionMode.UseBoth);

            Assert.False(dt.ExtendedProperties.ContainsKey("ListKey"));
            var listDef = QueryHelper.Convert((string)dt.ExtendedProperties["ListDef"]);
            Assert.Equal("{T:DOC}", listDef.TableSelectors);
            Assert.True(listDef.Customizable);
            Assert.Empty(listDef.FilterItems);
            Assert.Single(listDef.ListItems);
            // Only the key mode adds a list key or definition at all.
            Assert.False(helper.Convert((enumListDefinitionMode)0).ExtendedProperties.ContainsKey("ListDef"));
        }
    }
}
