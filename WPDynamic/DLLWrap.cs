/*
 * Holds static wrapper settings: a version constant, a registry-style DLL path string, and empty
 * license name and key.
 */
using Microsoft.Win32;

namespace WPDynamic
{
  internal class DLLWrap
  {
    internal const string WPVERSION = "1.63";
    public DLLWrap()
    {
    }
  
    public static string DLLNAME = "{hkcu}Software\\EvteMex\\TextDynamic\\path"; // Registry path to WPTDynamic.Dll
    internal static string sLicName = "";
    internal static string sLicKey = "";
  }
}
