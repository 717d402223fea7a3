Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel
''' <summary>
''' TypeIdentifier ties this local enum to Excel's own type by GUID and name, so member values must
''' stay as Excel defines them.
''' </summary>
<TypeIdentifierAttribute("00020813-0000-0000-c000-000000000046", "Microsoft.Office.Interop.Excel.XlDirection")> _
Public Enum XlDirection
	xlDown = -4121
	xlToLeft = -4159
	xlToRight = -4161
	xlUp = -4162
End Enum
''' <summary>
''' Specifies page orientation.
''' </summary>
<TypeIdentifier("00020813-0000-0000-c000-000000000046", "Microsoft.Office.Interop.Excel.XlPageOrientation")> _
Public Enum XlPageOrientation
	xlLandscape = 2
	xlPortrait = 1
End Enum
End namespace
