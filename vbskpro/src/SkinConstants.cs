using System;
using System.Runtime.InteropServices;

namespace vbskpro
{
	/// <summary>
	///Constants for different body skin variations.
	/// </summary>
	[Guid("014DCEC1-B522-11D6-82C2-000021B74250")]
	public enum skBodySkinConstants 
    {
		skLightGray = 0,
		skMediumGray = 1,
		skLightBlue = 2,
		skBeige = 3,
		skDark = 4,
		skSquareLightGray = 5,

    }
	/// <summary>
	///Constants for Show Elements values.
	/// </summary>
	[Guid("014DCEBE-B522-11D6-82C2-000021B74250")]
	public enum skShowElementsConstants 
    {
		/// <summary>
		/// skAutomatic is 2, not the next value after skNo and skYes.
		/// </summary>
		skAutomatic = 2,
		skYes = 1,
		skNo = 0,
    }
	/// <summary>
	///Constants to switch between different Skins.
	/// </summary>
	[Guid("014DCEC0-B522-11D6-82C2-000021B74250")]
	public enum skSkinConstants 
    {
		/// <summary>
		/// The numeric values are what other programs pass across COM, so renumbering any member
		/// changes meaning for existing callers; add new skins with unused values.
		/// </summary>
		skAuto_ReadFromRegistry = 0,
		skBlueSkin = 1,
		skRedSkin = 2,
		skGreenSkin = 3,
		skSquareBlueSkin = 4,
		skDarkSkin = 5,
		/// <summary>
		/// Values 98 and 99 sit apart from the numbered built-in skins.
		/// </summary>
		skCreateFromPicture = 98,
		skCustomSkin = 99,
    }
	/// <summary>
	///Constants for the different title bar colors.
	/// </summary>
	[Guid("014DCEBF-B522-11D6-82C2-000021B74250")]
	public enum skTitleBarSkinConstants 
    {
		skBlue = 0,
		skRed = 1,
		skGreen = 2,
		skSquareBlue = 3,
    }
	/// <summary>
	///Constants for the forms the skin applies to (AxSkinner.ApplyTo). No file names a member.
	/// </summary>
	public enum skApplyToConstants
    {
    }
	/// <summary>
	///Constants for the system commands shown (AxSkinner.get_ShowSysCommands). No file names a member.
	/// </summary>
	public enum skSysCommandsConstants
    {
    }
}
