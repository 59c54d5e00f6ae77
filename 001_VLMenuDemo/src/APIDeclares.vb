' The Windows API calls the demo draws its custom menu previews with, and the colour helper the
' colour boxes use. The calls go to the managed GDI stand-in in stubs/, which draws on the Graphics
' behind a device-context number.
Module APIDeclares
	Public Const HS_HORIZONTAL As Integer = 0
	Public Const HS_VERTICAL As Integer = 1
	Public Const HS_FDIAGONAL As Integer = 2
	Public Const HS_BDIAGONAL As Integer = 3
	Public Const HS_CROSS As Integer = 4
	Public Const HS_DIAGCROSS As Integer = 5
	Public Const TRANSPARENT As Integer = 1
	Public Const PS_SOLID As Integer = 0
	Public Const DT_LEFT As Integer = &H0
	Public Const DT_VCENTER As Integer = &H4
	Public Const DT_SINGLELINE As Integer = &H20

	Public Structure RECT
		Dim Left_Renamed As Integer
		Dim Top As Integer
		Dim Right_Renamed As Integer
		Dim Bottom As Integer
	End Structure

	Public Structure POINTAPI
		Dim X As Integer
		Dim Y As Integer
	End Structure

	''' <summary>
	''' Gives the RGB value behind a system colour such as SystemColors.Window, whose OLE value is
	''' otherwise a system colour index; other colours come back as they are.
	''' </summary>
	Public Function TranslatedSysColor(ByVal aColor As Color) As Color
		Return Color.FromArgb(aColor.R, aColor.G, aColor.B)
	End Function

	Public Function CreateHatchBrush(ByVal nIndex As Integer, ByVal crColor As Integer) As Integer
		Return Win32Stub.Gdi.CreateHatchBrush(nIndex, crColor)
	End Function

	Public Function CreatePen(ByVal nPenStyle As Integer, ByVal nWidth As Integer, ByVal crColor As Integer) As Integer
		Return Win32Stub.Gdi.CreatePen(nPenStyle, nWidth, crColor)
	End Function

	Public Function SelectObject(ByVal hdc As Integer, ByVal hObject As Integer) As Integer
		Return Win32Stub.Gdi.SelectObject(hdc, hObject)
	End Function

	Public Function DeleteObject(ByVal hObject As Integer) As Integer
		Return Win32Stub.Gdi.DeleteObject(hObject)
	End Function

	Public Function SetBkMode(ByVal hdc As Integer, ByVal nBkMode As Integer) As Integer
		Return Win32Stub.Gdi.SetBkMode(hdc, nBkMode)
	End Function

	Public Function SetTextColor(ByVal hdc As Integer, ByVal crColor As Integer) As Integer
		Return Win32Stub.Gdi.SetTextColor(hdc, crColor)
	End Function

	Public Function Rectangle(ByVal hdc As Integer, ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer) As Integer
		Return Win32Stub.Gdi.Rectangle(hdc, X1, Y1, X2, Y2)
	End Function

	Public Function MoveToEx(ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer, ByRef lpPoint As POINTAPI) As Integer
		Return Win32Stub.Gdi.MoveToEx(hdc, x, y)
	End Function

	Public Function LineTo(ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer) As Integer
		Return Win32Stub.Gdi.LineTo(hdc, x, y)
	End Function

	Public Function DrawText(ByVal hdc As Integer, ByVal lpStr As String, ByVal nCount As Integer, ByRef lpRect As RECT, ByVal wFormat As Integer) As Integer
		Return Win32Stub.Gdi.DrawText(hdc, lpStr, nCount, lpRect.Left_Renamed, lpRect.Top, lpRect.Right_Renamed, lpRect.Bottom, wFormat)
	End Function

	Public Function HtmlHelp(ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
		Return Win32Stub.Gdi.HtmlHelp(hwndCaller, pszFile, uCommand, dwData)
	End Function
End Module
