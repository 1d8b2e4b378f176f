using System;
using System.Collections.Generic;
using System.Reflection;
using Lib03.List;
using PatConstants;
using Xunit;

namespace Lib03.Tests
{
    public class HierarchicalListHelperTests
    {
        private static ListDefinition.LISTST03Row Column(ListDefinition def, string key, enumDatabaseDataTypes type)
        {
            var field = def.LFLD.NewLFLDRow();
            field.PKEY = "F" + key;
            field.Caption = "Caption " + key;
            field.DBColumnType = (int)type;
            def.LFLD.Rows.Add(field);
            var column = def.LISTST03.NewLISTST03Row();
            column.PKEY = key;
            column.LFLDST03 = field.PKEY;
            def.LISTST03.Rows.Add(column);
            return column;
        }

        [Fact]
        public void ColumnsTakeTheirTypeAndCaptionFromTheField()
        {
            var def = new ListDefinition();
            var helper = new HierarchicalListHelper(def);

            var number = HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "N", enumDatabaseDataTypes.enumNumeric));
            Assert.Equal(typeof(double), number.ColumnType);
            Assert.Equal(typeof(DateTime), HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "D", enumDatabaseDataTypes.enumDate)).ColumnType);
            Assert.Equal(typeof(string), HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "T", enumDatabaseDataTypes.enumLongText)).ColumnType);
            Assert.Equal(typeof(byte[]), HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "B", enumDatabaseDataTypes.enumLongBinary)).ColumnType);

            var descriptor = new HierarchicalListHelper.RowItemDescriptor((ListDefinition.LFLDRow)def.LFLD.Rows[0]);
            Assert.Equal("Caption N", descriptor.DisplayName);
            Assert.StartsWith("_", descriptor.Name);
            Assert.NotEqual(descriptor.Name, new HierarchicalListHelper.RowItemDescriptor((ListDefinition.LFLDRow)def.LFLD.Rows[0]).Name);

            // A definition row of another list, or one without a field, makes no column.
            var other = new ListDefinition();
            Assert.Null(HierarchicalListHelper.Column.CreateInstance(helper, Column(other, "X", enumDatabaseDataTypes.enumChar)));
            var bare = def.LISTST03.NewLISTST03Row();
            bare.PKEY = "E";
            def.LISTST03.Rows.Add(bare);
            Assert.Null(HierarchicalListHelper.Column.CreateInstance(helper, bare));
        }

        [Fact]
        public void RowValuesGoToTheColumnOfTheirTypeAndEmptyOnesStayEmpty()
        {
            var def = new ListDefinition();
            var helper = new HierarchicalListHelper(def);
            var number = HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "N", enumDatabaseDataTypes.enumNumeric));
            var date = HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "D", enumDatabaseDataTypes.enumDateTime));
            var text = HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "T", enumDatabaseDataTypes.enumChar));
            // Rows are made by the helper's own code only; the test builds one the same way.
            var row = (HierarchicalListHelper.Row)Activator.CreateInstance(typeof(HierarchicalListHelper.Row), BindingFlags.NonPublic | BindingFlags.Instance, null,
                new object[] { helper, new Dictionary<HierarchicalListHelper.Column, ListDefinition.LISTST03ST01Row> { { number, null }, { date, null }, { text, null } } }, null);

            row[number] = 2.5;
            row[date] = new DateTime(2024, 5, 1);
            row[text] = "abc";
            Assert.Equal(2.5, row[number]);
            Assert.Equal(new DateTime(2024, 5, 1), row[date]);
            Assert.Equal("abc", row[text]);
            Assert.Equal(3, def.LISTST03ST01.Rows.Count);
            Assert.Equal("N", def.LISTST03ST01.Rows[0]["LISTST03PKEY"]);

            row[number] = 0;
            row[date] = DateTime.MinValue;
            Assert.Null(row[number]);
            Assert.Null(row[date]);

            row.Delete();
            Assert.Equal(0, def.LISTST03ST01.Select().Length);
            // Removing a definition row runs its pending action (none registered: the no-op).
            def.LISTST03.Rows[0].Delete();
        }

        [Fact]
        public void AValueSetForAColumnTheRowDoesNotHoldYetIsKept()
        {
            var def = new ListDefinition();
            var helper = new HierarchicalListHelper(def);
            var number = HierarchicalListHelper.Column.CreateInstance(helper, Column(def, "N", enumDatabaseDataTypes.enumNumeric));
            var row = (HierarchicalListHelper.Row)Activator.CreateInstance(typeof(HierarchicalListHelper.Row), BindingFlags.NonPublic | BindingFlags.Instance, null,
                new object[] { helper, new Dictionary<HierarchicalListHelper.Column, ListDefinition.LISTST03ST01Row>() }, null);

            row[number] = 2.5;
            Assert.Equal(2.5, row[number]);
        }
    }
}
