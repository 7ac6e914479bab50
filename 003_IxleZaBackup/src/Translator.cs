/*
 * Maps numeric label IDs, or keys like "<LS:n#>", to text for the language in
 * TSaver.ActiveLanguage. A key is reduced to its number and passed to get_LocalizedString. That
 * method falls back to "<nolabel:language>" when get_LocalizedString2 yields blank text.
 * get_LocalizedString2 picks one of eight slots per ID, and any unknown ID gives an empty string.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace IxleZa.Backup
{
	public class Translator
	{
		public static string get_LocalizedStringByKey(string IDString)
		{
			// Both markers are removed case-sensitively, so "<LS:3#>" becomes "3" and gives index
			// 3. In "<ls:3#>" nothing is stripped, so Val stops at the leading '<', returns 0, and
			// index 0 ends in the default branch.
			int index = (int)System.Math.Round(Conversion.Val(Strings.Replace(Strings.Replace(IDString, "<LS:", "", 1, -1, CompareMethod.Binary), "#>", "", 1, -1, CompareMethod.Binary)));
			return Conversions.ToString(Interaction.IIf(Strings.Trim(Translator.get_LocalizedString(index) + "").Length > 0, Translator.get_LocalizedString(index), "<nolabel:" + Ixleza.Controls.TSaver.ActiveLanguage + ">"));
		}

		public static string get_LocalizedString(int IDString)
		{
			return Conversions.ToString(Interaction.IIf(Strings.Trim(Translator.get_LocalizedString2(IDString) + "").Length > 0, Translator.get_LocalizedString2(IDString), "<nolabel:" + Ixleza.Controls.TSaver.ActiveLanguage + ">"));
		}

		public static string get_LocalizedString2(int IDString)
		{
			switch (IDString) {
				case 1:
					string[] strArray1 = new string[] { "", "", "", "", "", "", "", "" };
					// The language value, cast to int, must be 0 to 7, or indexing the eight-slot
					// array throws IndexOutOfRangeException.
					return strArray1[(int)Ixleza.Controls.TSaver.ActiveLanguage];
				case 2:
					string[] strArray2 = new string[] { "", "", "", "", "", "", "", "" };
					return strArray2[(int)Ixleza.Controls.TSaver.ActiveLanguage];
				case 3:
					string[] strArray3 = new string[] { "", "", "", "", "", "", "", "" };
					return strArray3[(int)Ixleza.Controls.TSaver.ActiveLanguage];
				case 4:
					string[] strArray4 = new string[] { "", "", "", "", "", "", "", "" };
					return strArray4[(int)Ixleza.Controls.TSaver.ActiveLanguage];
				case 5:
					string[] strArray5 = new string[] { "", "", "", "", "", "", "", "" };
					return strArray5[(int)Ixleza.Controls.TSaver.ActiveLanguage];
				default:
					return "";
			}
		}
	}
}
