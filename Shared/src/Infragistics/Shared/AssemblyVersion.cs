/*
 * Holds compile-time version and build constants; Version joins MajorMinor, Build and Revision
 * with dots, and AssemblyRef takes MajorMinor and Configuration from this class for its assembly
 * name and settings.
 */
namespace Infragistics.Shared
{
	internal sealed class AssemblyVersion
	{
		public const string MajorMinor = "11.1";
		public const string Build = "20111";
		public const string Revision = "2071";
		/// <summary>
		/// This is a constant concatenation, so it reads "11.1.20111.2071".
		/// </summary>
		public const string Version = MajorMinor + "." + Build + "." + Revision;

		public const string ToolBoxBitmapFolder = "ToolboxBitmaps.CLR2.";
		public const string CompanyName = "Infragistics Inc.";
		public const string EndCopyrightYear = "2011";
		public const string SatelliteContractVersion = "11.1.0.0";
		public const string Configuration = "Release";

		private AssemblyVersion()
		{
		}
	}
}
