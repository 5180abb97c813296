' Lays out the main form's header and footer controls and switches the window between trial and
' full mode. INIT_OBRILIN first positions controls through Setup_Panel1, then sets order-button
' visibility and the title from IS_TRIAL_VERSION. ORDER_NOW is an event handler that opens a web
' page chosen by the same flag.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Module basOBRILIN

	Public APP_NAME As String = "Extract Lines From Files"
	Public APP_TAG As String = "windows-extract-lines-from-files"
	Public APP_SHORT_DESC As String = "Extract lines from large files automatically."
	Public IS_TRIAL_VERSION As Boolean = true

#Region "BUSINESS MODEL 1. ORDER BUTTON"
	Sub INIT_OBRILIN()
		' Any error in layout or control access is skipped, so the trial settings still apply.
		On Error Resume Next
		Setup_Panel1()
		If IS_TRIAL_VERSION Then
			main.ORDERBUTTON.Visible = true
			Main.Text = APP_NAME & " [Demo]"
		Else
			main.ORDERBUTTON.Visible = false
			Main.Text = APP_NAME
		End If
	End Sub

	Private imgBorder As System.Drawing.Bitmap

	Sub Setup_Panel1()
		Dim PADDING_HORI As Integer = 10
		' Panel keeps 10 pixels each side; for example, client width 500 gives width 480 at Left
		' 10.
		main.Panel1.Width = main.ClientRectangle.Width - PADDING_HORI * 2
		main.Panel1.Left = PADDING_HORI
		main.Panel1.Top = main.ClientRectangle.Height - main.Panel1.ClientRectangle.Height - PADDING_HORI
		main.lblCopyright.Text = "Copyright © Example Vendor"
		main.lblCopyright.Left = PADDING_HORI
		main.lblURL.Left = main.Panel1.ClientRectangle.Width - main.lblURL.ClientRectangle.Width - PADDING_HORI
		' Centers each label vertically in the panel; the division result is rounded when assigned
		' to Top.
		main.lblCopyright.Top = main.Panel1.ClientRectangle.Height / 2 - main.lblCopyright.ClientRectangle.Height / 2
		main.lblURL.Top = main.Panel1.ClientRectangle.Height / 2 - main.lblURL.ClientRectangle.Height / 2

		main.lblTITLE.Top = 7
		main.lblShortDesc.Top = main.lblTITLE.Bottom - 2
		main.lblTITLE.Text = APP_NAME
		main.lblShortDesc.Text = APP_SHORT_DESC


		main.ICO.Left = 10
		main.ICO.Top = 3
		main.lblTITLE.Left = main.ICO.Right + 7
		main.lblShortDesc.Left = main.lblTITLE.Left + 1

		' The button is centered on lblLine's height, and that Top value is reused as its right
		' margin.
		main.ORDERBUTTON.Top = main.lblLine.ClientRectangle.Height / 2 - main.ORDERBUTTON.ClientRectangle.Height / 2
		main.ORDERBUTTON.Left = main.ClientRectangle.Width - main.ORDERBUTTON.ClientRectangle.Width - main.ORDERBUTTON.Top
	End Sub

	Public Sub ORDER_NOW(ByVal sender As Object, ByVal e As System.EventArgs)
		OPEN_ORDERING_URL()
	End Sub

	Sub OPEN_ORDERING_URL()
		On Error Resume Next
		' APP_TAG is appended to the path, so each app opens its own ordering or product page.
		If IS_TRIAL_VERSION Then
			OpenURL("http://www.vendor.example/order/" & APP_TAG)
		Else
			OpenURL("http://www.vendor.example/products/" & APP_TAG)
		End If
	End Sub

#End Region
End Module
