using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.IO;
using System.Text;

namespace CP8GETEV
{
	public class GETEV_Class1
	{
		// プロパティ
		// --- Get
		public string GetUserInformation
		{
			get
			{
				// The order is ID, start date, end date, name 1, name 2, postal code, prefecture,
				// city, which matches cases 0 to 7 in ReadFile.
				string result = strOutUserID + "\t" + strStaYYYMMDD + "\t" + strEndYYYMMDD + "\t" + strOutUserName1 + "\t" + strOutUserName2 + "\t" + strOutPostNo + "\t" + strOutPrefName + "\t" + strOutCityName;
				return result;
			}
		}


		// --- ファイル情報読み込み：外部
		public void ReadFile(string InstrFilename)
		{
			this.strFileName = InstrFilename;

			// 初期化
			this.strOutUserName1 = GETEV_Class1.CnDemoUserName1;
			this.strOutUserName2 = GETEV_Class1.CnDemoUserName2;
			this.strOutPostNo = GETEV_Class1.CnDemoPostNo;
			this.strOutPrefName = GETEV_Class1.CnDemoPrefName;
			this.strOutCityName = GETEV_Class1.CnDemoCityName;
			this.strOutUserID = GETEV_Class1.CnSDemoUserID;
			// 無償試用期間、無償使用期間の既定値を設定
			// --- 無償試用期間（開始）をシステム日付、無償試用期間（終了）を１２ヶ月後をセットする
			strStaYYYMMDD = MyMj.P_DateFormat2(MyMj.P_GetDayOfNow(0), 201);
			// Both dates are formatted by MyMj with format code 201. The end date is today plus 12
			// months, and both dates stay as set here when no file exists.
			strEndYYYMMDD = MyMj.P_DateFormat2(MyMj.P_GetDateAddMonth(12, MyMj.P_GetDayOfNow(0)), 201);

			// GETEVレジストリファイルがあるか
			if (FileSystem.Dir(this.strFileName, FileAttribute.Normal) != "")
			{
				//ファイル読み込み
				StreamReader sr;
				try
				{
					sr = new StreamReader(this.strFileName, Encoding.Unicode);
					string strInString = "";
					int intCount = 0;
					int intOutAngoType = 0;

					// 読み込み
					while (sr.Peek() != -1)
					{
						intCount++;
						if (intOutAngoType != 0 && intOutAngoType == intCount)
						{
							strInString = sr.ReadLine();
						}
						else
						{
							string text = sr.ReadLine();
							if (intCount == 9)
							{
								// タブ分解
								string[] array = text.Split(new char[]
								{
						'\t'
								});
								int num = Information.UBound(array, 1);
								string[] array2 = array[num].Split(new char[]
								{
							','
								});
								strInString = "";
								int upperBound = Information.UBound(array2, 1);
								for (int i = 0; i <= upperBound; i++)
								{
									strInString += MidaVoAngo.P_AngoModsu(array2[i], i + 1);
								}
								if (Versioned.IsNumeric(Strings.Trim(strInString + Strings.Space(1))))
								{
									intOutAngoType = Conversions.ToInteger(strInString);
								}
							}
						}
					}

					sr.Close();


					// 中身あるか
					if (Strings.Trim(strInString) != "")
					{
						// 再分解
						string[] array = strInString.Split(new char[]
						{
							'\t'
						});
						int upperBound = Information.UBound(array, 1);
						for (int i = 0; i <= upperBound; i++)
						{
							// Each tab field is again a comma list of codes decoded by position
							// j+1. Fields past index 7 are decoded but dropped, and absent fields
							// keep their placeholders.
							string[] array2 = array[i].Split(new char[]
							{
								','
							});
							strInString = "";
							int num = Information.UBound(array2, 1);
							for (int j = 0; j <= num; j++)
							{
								strInString += MidaVoAngo.P_AngoModsu(array2[j], j + 1);
							}
							switch (i)
							{
								case 0:
									strOutUserID = strInString;
									break;
								case 1:
									strStaYYYMMDD = strInString;
									break;
								case 2:
									strEndYYYMMDD = strInString;
									break;
								case 3:
									strOutUserName1 = strInString;
									break;
								case 4:
									strOutUserName2 = strInString;
									break;
								case 5:
									strOutPostNo = strInString;
									break;
								case 6:
									strOutPrefName = strInString;
									break;
								case 7:
									strOutCityName = strInString;
									break;
							}
						}
						return;
					}
				}
				catch { }
			}
		}

		// 変数定義


		private string strFileName;
		private const string CnDemoUserName1 = "評価版ユーザ名１";
		private const string CnDemoUserName2 = "評価版ユーザ名２";
		private const string CnDemoPostNo = "000-0000";
		private const string CnDemoPrefName = "○○県";
		private const string CnDemoCityName = "◇△市";
		private const string CnSDemoUserID = "SKCP-0800-4187938-935500";
		private string strOutUserName1;
		private string strOutUserName2;
		private string strOutPostNo;
		private string strOutPrefName;
		private string strOutCityName;
		private string strOutUserID;
		private string strStaYYYMMDD;
		private string strEndYYYMMDD;
	}
}
