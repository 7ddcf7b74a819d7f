/*
 * Encodes a single character as a number, decodes it back, and sums character codes. P_AngoMake
 * adds the position times a multiplier to the first character's UTF-16 code; the multiplier comes
 * from a table of seven positions by four types. P_AngoModsu subtracts the type-1 multiplier
 * again, and GETEV_Class1.ReadFile uses it for each comma-separated code. P_StringEncodeOnly works
 * on its own and returns the sum of all codes.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace CP8GETEV
{
	/// <summary>
	/// The constants form rows 1 to 7 by columns A to D. The switches in P_AngoMake use the same
	/// values as literals, with column A matching type 1.
	/// </summary>
	[StandardModule]
	[OptionText]
	internal sealed class MidaVoAngo
	{
		// 暗号化設定

		// 加算倍率パラメータ
		private const int ObjCnKasanBairitsu1A = 3254321;
		private const int ObjCnKasanBairitsu2A = 2387023;
		private const int ObjCnKasanBairitsu3A = 456225;
		private const int ObjCnKasanBairitsu4A = 31327;
		private const int ObjCnKasanBairitsu5A = 7212329;
		private const int ObjCnKasanBairitsu6A = 5211387;
		private const int ObjCnKasanBairitsu7A = 1211387;
		private const int ObjCnKasanBairitsu1B = 3254721;
		private const int ObjCnKasanBairitsu2B = 2334523;
		private const int ObjCnKasanBairitsu3B = 4546425;
		private const int ObjCnKasanBairitsu4B = 2154827;
		private const int ObjCnKasanBairitsu5B = 5146829;
		private const int ObjCnKasanBairitsu6B = 2311387;
		private const int ObjCnKasanBairitsu7B = 8511387;
		private const int ObjCnKasanBairitsu1C = 3000321;
		private const int ObjCnKasanBairitsu2C = 2000023;
		private const int ObjCnKasanBairitsu3C = 4000205;
		private const int ObjCnKasanBairitsu4C = 3100007;
		private const int ObjCnKasanBairitsu5C = 7211009;
		private const int ObjCnKasanBairitsu6C = 5000017;
		private const int ObjCnKasanBairitsu7C = 1211212;
		private const int ObjCnKasanBairitsu1D = 1254721;
		private const int ObjCnKasanBairitsu2D = 1334523;
		private const int ObjCnKasanBairitsu3D = 4146425;
		private const int ObjCnKasanBairitsu4D = 2114827;
		private const int ObjCnKasanBairitsu5D = 1141829;
		private const int ObjCnKasanBairitsu6D = 1311387;
		private const int ObjCnKasanBairitsu7D = 8511117;


		// 暗号化・復号化ルーチン
		public static string P_AngoMake(string InString, int InIntCnt, int InIntAngoType)
		{
			// num stays 0 for a type outside 1 to 4, so the result is then only the character
			// code.
			long num = 0L;
			string result = "";

			// パラメータ変数チェック
			if (Operators.CompareString(InString, "", true) == 0)
			{
				return result;
			}

			// 置き方関係
			switch (InIntCnt)
			{
				// Positions 1 to 6 have their own row; the default row serves 7 and every other
				// value, including 0 and negatives.
				case 1:

					switch (InIntAngoType)
					{
						case 1:
							num = 3254321L;
							break;
						case 2:
							num = 3254721L;
							break;
						case 3:
							num = 3000321L;
							break;
						case 4:
							num = 1254721L;
							break;
					}
					break;
				case 2:
					switch (InIntAngoType)
					{
						case 1:
							num = 2387023L;
							break;
						case 2:
							num = 2334523L;
							break;
						case 3:
							num = 2000023L;
							break;
						case 4:
							num = 1334523L;
							break;
					}
					break;
				case 3:
					switch (InIntAngoType)
					{
						case 1:
							num = 456225L;
							break;
						case 2:
							num = 4546425L;
							break;
						case 3:
							num = 4000205L;
							break;
						case 4:
							num = 4146425L;
							break;
					}
					break;
				case 4:
					switch (InIntAngoType)
					{
						case 1:
							num = 31327L;
							break;
						case 2:
							num = 2154827L;
							break;
						case 3:
							num = 3100007L;
							break;
						case 4:
							num = 2114827L;
							break;
					}
					break;
				case 5:
					switch (InIntAngoType)
					{
						case 1:
							num = 7212329L;
							break;
						case 2:
							num = 5146829L;
							break;
						case 3:
							num = 7211009L;
							break;
						case 4:
							num = 1141829L;
							break;
					}
					break;
				case 6:
					switch (InIntAngoType)
					{
						case 1:
							num = 5211387L;
							break;
						case 2:
							num = 2311387L;
							break;
						case 3:
							num = 5000017L;
							break;
						case 4:
							num = 1311387L;
							break;
					}
					break;
				default:
					switch (InIntAngoType)
					{
						case 1:
							num = 1211387L;
							break;
						case 2:
							num = 8511387L;
							break;
						case 3:
							num = 1211212L;
							break;
						case 4:
							num = 8511117L;
							break;
					}
					break;
			}

			// 暗号アスキーコード作成
			string strInString = Convert.ToString(Strings.AscW(InString));
			// Example: "A" (65) at position 2, type 1, gives 65 + 2 × 2387023 = 4774111, returned
			// as "4774111".
			strInString = Convert.ToString(Conversions.ToDouble(strInString) + (double)((long)InIntCnt * num));

			// 戻す
			result = strInString;

			return result;
		}



		/// <summary>
		/// 復号関数：加算倍率
		/// </summary>
		/// <param name="InString">暗号コード</param>
		/// <param name="InIntCnt">文字目</param>
		public static string P_AngoModsu(string InString, int InIntCnt)
		{
			// Inverts P_AngoMake only for type 1: "4774111" at position 2 gives 4774111 − 4774046
			// = 65, returned as "A".
			string strInString = "";

			// パラメータ変数チェック
			if (Operators.CompareString(InString, "", true) == 0)
			{
				return strInString;
			}

			// 置き方切り分け
			switch (InIntCnt)
			{
				case 1:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 3254321L));
					break;
				case 2:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 2387023L));
					break;
				case 3:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 456225L));
					break;
				case 4:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 31327L));
					break;
				case 5:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 7212329L));
					break;
				case 6:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 5211387L));
					break;
				// Every position other than 1 to 6 uses 1211387, matching the default row of
				// P_AngoMake.
				default:
					InString = Convert.ToString(Conversions.ToDouble(InString) - (double)((long)InIntCnt * 1211387L));
					break;
			}

			return new string(Strings.ChrW(Conversions.ToInteger(InString)), 1);
		}

		public static string P_StringEncodeOnly(string inString)
		{
			// Sums the character codes: codes 65 and 66 ("AB") give "131", and an empty string
			// gives "0".
			string result = "";
			string[] array = new string[1];
			int num = 0;
			int num2 = inString.Length - 1;
			int i;
			for (i = num; i <= num2; i++)
			{
				// Each pass grows the array by one slot and keeps earlier values. Slot 0 stays
				// unused, and slot i+1 holds the code of the character fetched at position i+1.
				array = (string[])Utils.CopyArray((Array)array, new string[i + 1 + 1]);
				array[i + 1] = Convert.ToString(Strings.AscW(MyMj.P_GetStringMid(inString, i + 1, 1)));
			}
			double num3 = 0.0;
			// After the loop, i equals the input length, so summing happens only for non-empty
			// input.
			if (i > 0)
			{
				int num4 = 1;
				int num5 = array.Length - 1;
				for (i = num4; i <= num5; i++)
				{
					if (Versioned.IsNumeric(array[i]))
					{
						num3 += Conversions.ToDouble(array[i]);
					}
				}
			}
			result = Convert.ToString(num3);

			return result;
		}
	}
}
