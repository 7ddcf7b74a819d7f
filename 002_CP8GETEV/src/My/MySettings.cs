/*
 * Exposes one shared, synchronized settings instance through Default, created once when the class
 * initializes.
 */
using System.Configuration;

namespace CP8GETEV.My
{
	internal sealed class MySettings : ApplicationSettingsBase
	{
		private static readonly MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

		public static MySettings Default
		{
			get { return defaultInstance; }
		}
	}
}
