using System.Reflection;
using System.Security.Permissions;
using System.Resources;
using System.Runtime.CompilerServices;

internal class AssemblyRef
{
    /// <summary>
    /// Text resources are looked up under this base name.
    /// </summary>
    public const	string	BaseResourceName = "Infragistics.Documents.Core.strings";

	internal const	string	AssemblyPrefix = "Pelvalio"; /* Do not localize. */
	/// <summary>
	/// The name ends in "v" plus MajorMinor, so it reads "Pelvalio.Documents.Core.v11.1"; changing
	/// MajorMinor changes the assembly name.
	/// </summary>
	internal const	string	AssemblyName = AssemblyPrefix+"."+"Documents"+"."+"Core"+"."+"v"+Infragistics.Shared.AssemblyVersion.MajorMinor; /* Do not localize. */
	internal const	string	AssemblyProduct = AssemblyPrefix+"."+"Documents"+"."+"Core"; /* Do not localize. */
	internal const	string	AssemblyDescriptionBase = ("Infragistics "+"Document Core class library"); /* Do not localize. */
	internal const	string	Configuration = Infragistics.Shared.AssemblyVersion.Configuration;
	internal const	string	ProductTitleSuffix = "";
}
