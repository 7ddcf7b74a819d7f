/*
 * Static helpers that turn dates into fixed-pattern strings and take substrings. Input is parsed
 * with the current culture, but output is written with the invariant culture.
 */
using Microsoft.VisualBasic;
using System;
using System.Globalization;

namespace CP8GETEV
{
	// 日付・文字列の共通処理（CarPrint8 の MidaVoStringProc と同じ結果を返す）
	internal static class MyMj
	{
		// 日付の書式変換：0 = yyyy/MM/dd, 201 = yyyyMMdd
		public static string P_DateFormat2(string InDate, int InMode)
		{
			DateTime d;
			// Input that cannot be parsed yields an empty string instead of throwing.
			if (!DateTime.TryParse(InDate, CultureInfo.CurrentCulture, DateTimeStyles.None, out d))
			{
				return "";
			}
			return d.ToString(InMode == 201 ? "yyyyMMdd" : "yyyy/MM/dd", CultureInfo.InvariantCulture);
		}

		// 本日：0 = yyyy/MM/dd, 100 = yyyyMMddHHmmss
		public static string P_GetDayOfNow(int InMode)
		{
			return DateTime.Now.ToString(InMode == 100 ? "yyyyMMddHHmmss" : "yyyy/MM/dd", CultureInfo.InvariantCulture);
		}

		// ｎヶ月後の日付（yyyy/MM/dd）
		public static string P_GetDateAddMonth(int InMonth, string InDate)
		{
			// Unlike P_DateFormat2, a bad date throws here. AddMonths clamps the day, so
			// 2024/01/31 plus 1 month gives 2024/02/29.
			return DateTime.Parse(InDate, CultureInfo.CurrentCulture).AddMonths(InMonth).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture);
		}

		// 文字列の部分取得（１文字目が１）
		public static string P_GetStringMid(string InString, int InStart, int InLength)
		{
			return Strings.Mid(InString, InStart, InLength);
		}
	}
}
