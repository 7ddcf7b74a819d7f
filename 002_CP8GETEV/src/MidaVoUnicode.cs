/*
 * Turns a string into a comma-separated list of its UTF-16 codes, and turns such a list back into
 * a string.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace CP8GETEV
{
	[StandardModule]
	[OptionText]
	internal sealed class MidaVoUnicode
	{
		// 漢字変換パターン
		// 文字列をコードにするのみ
		public static string P_StringEncode(string inString)
		{
			string result = "";
			string[] array = new string[1];
			int num = 0;
			int num2 = inString.Length - 1;
			int i;
			for (i = num; i <= num2; i++)
			{
				array = (string[])Utils.CopyArray((Array)array, new string[i + 1 + 1]);
				// Slot 0 stays unused, so joining starts at index 1.
				array[i + 1] = Convert.ToString(Strings.AscW(MyMj.P_GetStringMid(inString, i + 1, 1)));
			}

			string text = "";
			if (i > 0)
			{
				int num3 = 1;
				int num4 = array.Length - 1;
				for (i = num3; i <= num4; i++)
				{
					// Commas go only between codes: codes 65 and 66 become "65,66", and empty
					// input returns an empty string.
					if (Operators.CompareString(text, "", true) != 0)
					{
						text = text + "," + array[i];
					}
					else
					{
						text = array[i];
					}
				}
			}
			result = text;

			return result;
		}



		// 文字列デコードルーチン
		// コードを文字列にするのみ
		public static string P_StringDecode(string inString)
		{
			string result;
			checked
			{
				string[] array = inString.Split(new char[]
				{
				','
				});
				string text = "";
				if (Operators.CompareString((inString != null) ? (inString + "") : null, "", true) != 0)
				{
					try
					{
						int upperBound = Information.UBound(array, 1);
						for (int i = 0; i <= upperBound; i++)
						{
							// A non-integer or out-of-range element ends decoding. The exception
							// is cleared and the text decoded so far is returned, so "65,x,66"
							// gives "A".
							text += Convert.ToString(Strings.ChrW(Conversions.ToInteger(array[i])));
						}
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						ProjectData.ClearProjectError();
					}
				}
				result = text;
			}
			return result;
		}
	}
}
