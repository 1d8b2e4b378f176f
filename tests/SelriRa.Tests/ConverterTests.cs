using System;
using System.Data;
using System.Linq;
using SelriRa;
using Xunit;

public class ConverterTests
{
    static DataSet MakeCase()
    {
        var ds = new DataSet("AKTE");
        var akte = ds.Tables.Add("AKTE");
        akte.Columns.Add("PKEY", typeof(string));
        akte.Columns.Add("TITLE", typeof(string)).ExtendedProperties["ColFunction"] = "DESC";
        akte.Columns.Add("FILED", typeof(DateTime));
        akte.PrimaryKey = new[] { akte.Columns["PKEY"] };
        var st = ds.Tables.Add("AKTEST01");
        st.Columns.Add("PKEY", typeof(string));
        st.Columns.Add("NOTE", typeof(string));
        ds.Relations.Add("r", akte.Columns["PKEY"], st.Columns["PKEY"]).Nested = true;
        akte.Rows.Add("A1", "Patent", new DateTime(2024, 5, 6));
        st.Rows.Add("A1", "first");
        ds.AcceptChanges();
        akte.Rows[0]["TITLE"] = "Patent 2";
        st.Rows.Add("A1", "second");
        return ds;
    }

    [Fact]
    public void PDocument_RoundTrip_KeepsTablesRowStatesAndRelations()
    {
        var doc = PConverter.ToPDocument(MakeCase(), "F1", "P6.AKTE");
        Assert.Equal("PKEY", doc.Tables[0].PrimaryKey);

        var back = PConverter.ToDataSet(doc);
        var akte = back.Tables["AKTE"];
        Assert.Equal("Patent 2", akte.Rows[0]["TITLE"]);
        Assert.Equal(new DateTime(2024, 5, 6), akte.Rows[0]["FILED"]);
        Assert.Equal(DataRowState.Modified, akte.Rows[0].RowState);
        Assert.Equal("DESC", akte.Columns["TITLE"].ExtendedProperties["ColFunction"]);
        Assert.Equal(new[] { DataRowState.Unchanged, DataRowState.Added },
            back.Tables["AKTEST01"].Rows.Cast<DataRow>().Select(r => r.RowState).ToArray());
        Assert.True(back.Relations[0].Nested);
    }

    [Fact]
    public void XDocument_TakesFirstRowAsFieldTree()
    {
        var document = XConverter.ToXDocument(MakeCase(), "F1", "P6.AKTE", "full");
        Assert.Equal("A1", document.Id);
        Assert.Equal("AKTE", document.Data.Id);
        Assert.Equal("DESC", document.Data["TITLE"].ColFunction);
        Assert.Equal("second", document.Data.Children.Last(c => c.Id == "AKTEST01")["NOTE"].ValueDB);
    }
}
