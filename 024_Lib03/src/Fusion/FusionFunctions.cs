/*
 * Reversibly scrambles text with a key made from a date: each character code is shifted by a
 * cycling digit of the date's OLE Automation value, and encoding also writes the result as
 * two-digit hex, which decoding reads back first. Decoding needs the same date, to the second, as
 * was used for encoding.
 */
namespace Lib03.Fusion {
    
    
    /// <summary>
    /// Shared helper functions
    /// </summary>
    public class FusionFunctions {
        public FusionFunctions() {
        }

        /// <summary>
        /// 對輸入的字串進行加碼與解碼(單向加碼函數, 解碼可直接呼叫本函數來完成)
        /// </summary>
        /// <param name="iStr">傳入要加碼/解碼的字串</param>
        /// <param name="iDate">傳入日期, 加碼的方式是以日期與時間為基礎.
        /// 若輸入的是 DateTime.MinValue 則會使用一個固定的日期. 加碼後輸出的長度為輸入的兩倍!</param>
        /// <param name="iFlg">若要加碼, 請傳入 true, 若要解碼, 請傳入 false</param>
        /// <returns>傳回經過加碼與解碼之後的字串</returns>
        /// <remarks>
        /// 此函式會把輸入的字串每個文字轉換成 ASCII 碼與"日期與時間"相加後轉換與列印(加碼)
        /// 或是相減後轉換與列印(解碼).
        /// </remarks>
        public static string CryptText(string iStr, System.DateTime iDate, bool iFlg) {
            string tStrA;
            string tStrB;
            int tIntA;
            int tIntB;
            int tIntC;
            System.Text.StringBuilder tRs = new System.Text.StringBuilder();
            // DateTime.MinValue is swapped for a fixed date, so callers can pass it on both sides
            // and still get matching keys.
            System.DateTime tDateT = System.DateTime.Compare(iDate, System.DateTime.MinValue) == 0 ? new System.DateTime(1961, 4, 27, 4, 22, 54) : iDate;
            if ((!string.IsNullOrEmpty(iStr))) {
                if ((iFlg)) {
                    tStrA = iStr;
                }
                else {
                    tStrA = string.Empty;
                    // Decoding turns each hex pair back into a character, e.g. "4A" becomes code
                    // 74, 'J'; an odd trailing digit is parsed alone.
                    for (int I = 1, loopTo = Microsoft.VisualBasic.Strings.Len(iStr); I <= loopTo; I = (int)(I + 2)) {
                        tStrA = tStrA + Microsoft.VisualBasic.Strings.Chr((int)System.Math.Round(Microsoft.VisualBasic.Conversion.Val("&H" + Microsoft.VisualBasic.Strings.Mid(iStr, I, 2)))).ToString();
                    }
                }
                // Rebuilding the date from its parts and then adding the time of day as a fraction
                // of a day drops anything below whole seconds.
                System.DateTime tDate = Microsoft.VisualBasic.DateAndTime.DateSerial(tDateT.Year, tDateT.Month, Microsoft.VisualBasic.DateAndTime.Day(tDateT));
                tDate = tDate.AddDays(Microsoft.VisualBasic.DateAndTime.TimeSerial(Microsoft.VisualBasic.DateAndTime.Hour(tDateT), tDateT.Minute, tDateT.Second).ToOADate());
                // The OADate is formatted as text and both comma and dot are stripped, so the
                // number's digits serve as the key whichever decimal separator the culture uses.
                char[] tChrA = Microsoft.VisualBasic.Strings.Replace(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(tDate.ToOADate()), ",", string.Empty, 1, -1, Microsoft.VisualBasic.CompareMethod.Binary).Replace(".", string.Empty).ToCharArray();
                System.Array.Reverse(tChrA);
                tStrB = new string(tChrA);
                tIntA = 1;
                for (int I = 1, loopTo1 = Microsoft.VisualBasic.Strings.Len(tStrA); I <= loopTo1; I = (int)(I + 1)) {
                    tIntB = Microsoft.VisualBasic.Strings.Asc(Microsoft.VisualBasic.Strings.Mid(tStrA, I, 1)[0]);
                    // Key digits (0 to 9) cycle, so a key "123" shifts five characters by 1, 2, 3,
                    // 1, 2.
                    tIntC = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.Strings.Mid(tStrB, tIntA, 1));
                    if ((iFlg)) {
                        tIntB = tIntB + tIntC;
                        // Encoding wraps past 255 by subtracting 255, and decoding undoes it by
                        // adding 255 below zero: 250 + 9 = 259 becomes 4, and 4 - 9 = -5 becomes
                        // 250.
                        if ((tIntB > 255)) {
                            tIntB = tIntB - 255;
                        }
                    }
                    else {
                        tIntB = tIntB - tIntC;
                        if ((tIntB < 0)) {
                            tIntB = 255 + tIntB;
                        }
                    }
                    tRs.Append(Microsoft.VisualBasic.Strings.Chr(tIntB).ToString());
                    tIntA = tIntA + 1;
                    if ((tIntA > Microsoft.VisualBasic.Strings.Len(tStrB))) {
                        tIntA = 1;
                    }
                }
                if ((iFlg)) {
                    tStrA = tRs.ToString();
                    tRs = new System.Text.StringBuilder(string.Empty);
                    for (int I = 1, loopTo2 = Microsoft.VisualBasic.Strings.Len(tStrA); I <= loopTo2; I = (int)(I + 1)) {
                        // Each shifted code is written as uppercase hex padded to two digits, e.g.
                        // 10 gives "0A", so codes up to 255 double the length.
                        tStrB = Microsoft.VisualBasic.Strings.Asc(Microsoft.VisualBasic.Strings.Mid(tStrA, I, 1)[0]).ToString("X");
                        tRs.Append(new string('0', 2 - Microsoft.VisualBasic.Strings.Len(tStrB)) + tStrB);
                    }
                }
            }
            return tRs.ToString();
        }
    }
}
