/*
 * Searches the Windows Indexing Service through OLE DB for paths of documents matching a text or a
 * raw condition. DoQuery picks a local or remote form, builds the SQL text and connection string,
 * and hands both to Query, which fills a DataSet and returns its first table, or null when the
 * search text is empty or no table comes back.
 */
namespace Lib03 {
    
    
    /// <summary>
    /// 連結window的索引.....給 HLPPATH_UI            => 找在local端的索引~
    /// </summary>
    public class IdxService {
        /// <summary>
        /// Local queries name the catalog in the connection's Data Source; remote ones name machine
        /// and catalog in the FROM clause and use only the provider.
        /// </summary>
        private const string ProviderConnectionString = "Provider=MSIDXS;";
        private const string DataSourceConnectionString = " Data Source=\"{0}\";";
        private const string sqlContainsScopeLocal = "Select path from SCOPE() where contains(\'{0}\') order by rank, filename";
        private const string sqlContainsScopeRemote = "Select path from {0}.{1}..SCOPE() where contains(\'{2}\') order by rank, filename";
        private const string sqlWhereLocal = "Select path from SCOPE() where {0} order by rank, filename";
        private const string sqlWhereRemote = "Select path from {0}.{1}..SCOPE() where {2} order by rank, filename";
        /// <summary>
        /// 依據查詢條件由Windows Indexing Component回傳search結果
        /// </summary>
        /// <param name="MachineName">來源ＮＡＭＥ</param>
        /// <param name="Catalog">來源目錄名稱(Lib09的Helpdocument)</param>
        /// <param name="Searchtext">檢索內容</param>
        public static System.Data.DataTable DoQuery(string MachineName, string Catalog, string Searchtext) {
            System.Data.DataTable tDataTable = null;
            // A null or empty Searchtext compares equal to "" here, so nothing is queried and null
            // is returned.
            if ((!(Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Searchtext, "", false) == 0))) {
                string tConnStr;
                string tQueryStr;
                // An empty or null MachineName, or one matching this computer's name in any letter
                // case, selects the local form; the short-circuit keeps ToUpper off a null name.
                bool tIsLocal = (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(MachineName, "", false) == 0 || MachineName.ToUpper().Equals(System.Environment.MachineName.ToUpper()));
                /*
                 * 連結window的索引.....給 HLPPATH_UI            => 找在local端的索引~
                 * 連結windows的檢索服務:「連接跨伺服器」相關            => 找在remote端HelpDoc的索引~
                 * 
                */
                // 查詢條件式的檢查
                if (Searchtext.Trim().StartsWith("[") && Searchtext.Trim().EndsWith("]")) {
                    Searchtext = Searchtext.Trim().TrimStart(new char[] {
                                '['}).TrimEnd(new char[] {
                                ']'});
                    // 產生查詢條件
                    if (tIsLocal) {
                        tQueryStr = string.Format(sqlWhereLocal, Searchtext);
                    }
                    else {
                        tQueryStr = string.Format(sqlWhereRemote, MachineName, Catalog, Searchtext);
                    }
                }
                else {
                    // Otherwise the text goes inside contains('...'), so single quotes are
                    // doubled: it's becomes contains('it''s').
                    string tContainsText = Searchtext.Replace("'", "''");
                    // 產生查詢條件
                    if (tIsLocal) {
                        tQueryStr = string.Format(sqlContainsScopeLocal, tContainsText);
                    }
                    else {
                        tQueryStr = string.Format(sqlContainsScopeRemote, MachineName, Catalog, tContainsText);
                    }
                }
                // 產生來源字串
                if (tIsLocal) {
                    tConnStr = ProviderConnectionString + string.Format(DataSourceConnectionString, Catalog);
                }
                else {
                    tConnStr = ProviderConnectionString;
                }
                // 執行查詢
                tDataTable = Query(tConnStr, tQueryStr);
            }
            return tDataTable;
        }

        /// <summary>
        /// 實際執行查詢的函式
        /// </summary>
        /// <param name="connectionstring">查詢的來源字串</param>
        /// <param name="Querystring">查詢條件</param>
        /// <returns>傳回查詢成果</returns>
        protected static System.Data.DataTable Query(string connectionstring, string Querystring) {
            System.Data.OleDb.OleDbConnection odbConn = new System.Data.OleDb.OleDbConnection();
            System.Data.OleDb.OleDbCommand odbCmd;
            System.Data.OleDb.OleDbDataAdapter odbDataAdapter;
            System.Data.DataSet dataSet = new System.Data.DataSet();
            odbConn.ConnectionString = connectionstring;
            odbCmd = new System.Data.OleDb.OleDbCommand(Querystring, odbConn);
            odbDataAdapter = new System.Data.OleDb.OleDbDataAdapter(odbCmd);
            // Any exception from Fill is recorded and then cleared, so a connection or query error
            // reaches the caller only as a missing result.
            try {
                // Fill opens the closed connection itself and closes it again afterwards.
                odbDataAdapter.Fill(dataSet);
            }
            catch (System.Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            // Only the first table is returned; with no table, as after a failed Fill, the result
            // is null.
            if (((dataSet != null) 
                        && (dataSet.Tables.Count > 0))) {
                return dataSet.Tables[0];
            }
            else {
                return null;
            }
        }
    }
}
