/*
 * Checks that reading a licence file from a path that does not exist leaves trial values: eight
 * tab-separated fields, a fixed key, today as the start date and twelve months later as the end
 * date.
 */
using System;
using System.IO;
using Xunit;

namespace CP8GETEV.Tests
{
	public class GetEvTests
	{
		[Fact]
		public void MissingLicenceFileGivesTrialValuesForTwelveMonthsFromToday()
		{
			var ev = new GETEV_Class1();
			ev.ReadFile(Path.Combine(Path.GetTempPath(), "no-such-dir", "CP8EVRON.DLL"));
			string[] f = ev.GetUserInformation.Split('\t');
			Assert.Equal(8, f.Length);
			Assert.Equal("SKCP-0800-4187938-935500", f[0]);
			Assert.Equal(DateTime.Today.ToString("yyyyMMdd"), f[1]);
			Assert.Equal(DateTime.Today.AddMonths(12).ToString("yyyyMMdd"), f[2]);
			Assert.Equal("評価版ユーザ名１", f[3]);
			Assert.Equal("000-0000", f[5]);
		}
	}
}
