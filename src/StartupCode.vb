Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic
Module StartupCode
	'A publicly available array of Last File Names - now hold 3 pieces of info each.
	Public LastFileNames(4, 2) As String
	'The current filename that the app is holding - contacts or messages.
	Public LastFileName As String
	'The registration state of the app.
	Public Registered As Boolean
	'The registered user - only show about box info if registered user is present.
	Public RegisteredUser As String
	Public Const AppName As String = "CysaNo"
	Public Const AppTitle As String = "PC iMail 2006"
	Public AppLoaded As Boolean
	Public SigAdded As Boolean
	
	Sub MAIN()
		
		Dim NAME As String
		Dim registeredKey As String
		Dim ComputedKey As String
		Dim strReg As String
		Dim StartQTY As Single
		Dim holdStr As String

		'Put a flag into the already started that will keep all the instances swaying self properly.
		Globals.m_blnAlreadyStarted = False
		Application.DoEvents()
		'Make sure nobody hits any buttons!
		ShowHourGlass(True)
		'Set the already started cos this app wont work if we have loaded twice.
		Globals.m_blnAlreadyStarted = True
		'Get the user name of the app. If the person is not registered then user name will not be shown.
		On Error GoTo WhoopsError
		NAME = GetSetting(AppName, "User", "Name", "")
		'Get the registration key
		registeredKey = GetSetting(AppName, "User", "Key", "")
		'Compute the key that would genuinely belong to the UserName
		ComputedKey = Compute_Reg_Key(NAME)


		'No matter what happens to the user name or members array, the computed key
		'will always match the genuine key entry in the ini file.  However, even
		'changing just one character in something in the ini file will cause the
		'computed key to change, thus indicating that the app is not registeredKey.
		If registeredKey = ComputedKey Then
			Registered = True
			'If the user has paid - give him a new user name to appear on the about box and the register form.
			RegisteredUser = NAME

		Else
			Registered = False
			strReg = GetSetting(AppName, REGFOLDER_DIALOGS, "Right", "A0")
			StartQTY = Val(Asc(Microsoft.VisualBasic.Left(strReg, 1))) - 64 + (Val(Microsoft.VisualBasic.Right(strReg, 1)) * 25)
			If Microsoft.VisualBasic.Left(strReg, 1) = "Z" Then
				holdStr = "A" & (Val(Microsoft.VisualBasic.Right(strReg, 1)) + 1)
			Else
				holdStr = VB6.Chr(Val(Asc(Microsoft.VisualBasic.Left(strReg, 2))) + 1) & Val(Microsoft.VisualBasic.Right(strReg, 1))
			End If
			'Put in the app name rather than hard coded.
			frmNag.lblRegAgreement.Text = "I understand that I may use " & Microsoft.VisualBasic.Left(AppTitle, Len(AppTitle) - 4) & " for evaluation only, and I agree to register this product if I use it for any other reason."
			frmNag.lblApp.Text = "PC iMail 2006 " & frmNag.lblApp.Text
			'give him a piece of my mind unless he's registered. Hehehe
			Select Case StartQTY
				Case 1
				Case 2
					frmNag.lblTimesUsed.Text = "You have used " & Microsoft.VisualBasic.Left(AppTitle, Len(AppTitle) - 5) & " for a total of " & CStr(StartQTY - 1) & " time." & vbNewLine & "Please register this product if you continue using it."

					'show the screen
					ShowHourGlass(False)
					frmNag.ShowDialog()
				Case 31
					frmNag.lblTimesUsed.Text = "You have used " & Microsoft.VisualBasic.Left(AppTitle, Len(AppTitle) - 5) & " for a total of " & CStr(StartQTY - 1) & " times." & vbNewLine & "You must register this product to continue using it."

					'show the screen
					ShowHourGlass(False)
					frmNag.ShowDialog()
					If Not Registered Then
						End
					End If
				Case Is > 2
					frmNag.lblTimesUsed.Text = "You have used " & Microsoft.VisualBasic.Left(AppTitle, Len(AppTitle) - 5) & " for a total of " & CStr(StartQTY - 1) & " times." & vbNewLine & "Please register this product if you continue using it."

					'show the screen
					ShowHourGlass(False)
					frmNag.ShowDialog()
			End Select
			SaveSetting(AppName, REGFOLDER_DIALOGS, "Right", holdStr)
		End If
		Application.DoEvents()
		ShowHourGlass(True)
		Globals.m_blnAlreadyStarted = False

		Exit Sub
WhoopsError:
        ShowHourGlass(False)
        Dim strBusy As String
        strBusy = "An unknown error has occurred:" & vbCrLf & Err.Description & vbCrLf & vbCrLf & "Please contact BelveVik Apps at" & vbCrLf & "support@soltezo.com for assistance."
        Msg = MsgBoxAPI(strBusy, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Startup Error")
        Application.Exit()
        End
    End Sub
	
	Public Function Compute_Reg_Key(ByRef UserName As String) As Object
		
		On Error GoTo ErrHandler
		
		Dim A, b As Single
		Dim C, D As String
		
		If UserName = "" Then
			Compute_Reg_Key = "-28.29.1"
			Exit Function
		End If
		
		'If not stop CutUser name elements to single strings
		C = Microsoft.VisualBasic.Left(UserName, 1)
		D = Microsoft.VisualBasic.Right(UserName, 1)
		
		'Do short and simple computation on these strings and remove all extra
		'decimal places
		A = Asc(C) / 2.5
		A = RemoveDecimal(A) + 5
		
		b = Asc(D) * 1.4
		b = RemoveDecimal(b) - 5
		
		Compute_Reg_Key = CStr(A) & "-" & CStr(b)
		
		Exit Function
		
ErrHandler: 
		Compute_Reg_Key = "-28.29.1"
		Exit Function
		
	End Function
	
	Public Function RemoveDecimal(ByRef sNumber As Single) As Object
		
		Dim tmpStr2 As String
		Dim tmpStr3 As String
		Dim tmpStr4 As String
		
		tmpStr2 = CStr(sNumber)
		
		If InStr(tmpStr2, ".") = 0 Then
			RemoveDecimal = sNumber
		Else
			tmpStr3 = Microsoft.VisualBasic.Left(tmpStr2, InStr(tmpStr2, ".") - 1) 'Before Dec
			tmpStr4 = Microsoft.VisualBasic.Right(tmpStr2, Len(tmpStr2) - InStr(tmpStr2, ".")) 'After Dec
			RemoveDecimal = Val(tmpStr3 & tmpStr4) 'returns number equal to original without dec
		End If
	End Function
End Module
