Imports System.IO

Public Class AutoUpdate

	Private Function receiveXMLFile() As Boolean
		Dim fileStreamLocal As System.IO.FileStream
		Dim msReq As Net.WebRequest
		Dim bSuccess As Boolean
		bSuccess = False


		Try
			msReq = Net.WebRequest.Create("http://www.update-server.example/Software/VersionManifest.xml")
			msReq.Method = "GET"
			Dim resp As Net.WebResponse = msReq.GetResponse()
			Try
				'-- If this fails, good chance most filetypes are not mapped
				'-- correctly on the IIS Server
				'--
				'-- Be sure that .xml is mapped to the MIME type text/xml
				fileStreamLocal = New FileStream("VersionManifest.xml", FileMode.Create)
				CopyData(resp.GetResponseStream(), fileStreamLocal)
				bSuccess = True
			Catch ee As Exception
				MessageBox.Show(ee.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
				bSuccess = False
			Finally
				If Not resp Is Nothing Then
					resp.GetResponseStream.Close()
				End If
				If Not fileStreamLocal Is Nothing Then fileStreamLocal.Close()
			End Try
		Catch exx As Exception
			Me.Text = "AutoUpdate Error"
			MessageBox.Show(exx.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
			bSuccess = False
		End Try
		Return bSuccess
	End Function

	Private Sub CopyData(ByVal FromStream As System.IO.Stream, ByVal ToStream As System.IO.Stream)
		'-- Copy one stream to another in 4k
		'-- blocks
		Dim buffer(4096) As Byte
		Dim intCount As Integer

		intCount = FromStream.Read(buffer, 0, 4096)
		' Read returns 0 only at the end of the stream, and shorter reads are written with their
		' own count.
		Do While intCount > 0
			ToStream.Write(buffer, 0, intCount)
			intCount = FromStream.Read(buffer, 0, 4096)
		Loop
	End Sub

	Public Function CheckForUpdates(ByVal productName As String, ByVal releaseType As String) As Array
		Dim myApp As New AssemblyInfo
		Dim result As System.Array
		Dim xml_Success As Boolean = False
		Dim InstallDownload As Boolean = False

		result = Array.CreateInstance(GetType(String), 3)

		result.SetValue("0", 0) 'Code: 0-Failure 1-No Internet Connection 2-No New Version 3-Got New Version 4-User said yes
		result.SetValue("unknown", 1) 'Version
		result.SetValue("unknown", 2) 'Webpage

		' The configuration attribute picks which manifest section holds the version.
		If releaseType = "Default" Then
			releaseType = myApp.ConfigType
		End If

		'---- Read in XML with version numbers in it
		xml_Success = receiveXMLFile()  'Stores file in the current directory

		If xml_Success = False Then
			' Code 1 is set for any download or save failure.
			result.SetValue("1", 0)
		Else
			'Get relevant versions
			result.SetValue("0", 0)
			' This reads the file receiveXMLFile saved in the current directory, so it must run
			' before the delete below.
			Dim myVersions As New XMLSettings.Settings("VersionManifest")
			result.SetValue(myVersions.GetSettingStr(releaseType, productName, ""), 1) 'Get current version
			result.SetValue(myVersions.GetSettingStr("Webpages", productName, "http://www.vendor-home.example"), 2) 'Get webpage
			Try
				System.IO.File.Delete("VersionManifest.xml")
			Catch
				'doesn't matter
			End Try

			' Compared as version numbers, part by part. An entry that is not a version number, such
			' as a missing one, offers no update.
			Dim newest As Version = Nothing
			If Version.TryParse(result.GetValue(1), newest) AndAlso newest > New Version(myApp.Version) Then
				result.SetValue("3", 0) 'We have a new version
				InstallDownload = AutoUpdate_Dialog(result.GetValue(2)) 'Prompt user
				If InstallDownload = True Then
					result.SetValue("4", 0)
				End If
			Else
				result.SetValue("2", 0) 'No new version
			End If
		End If
		'Schedule the next automatic check for the normal interval.
		If myPrefs.GetSettingStr("Preferences", "AutoUpdate", "1") = 1 Then
			fNoteIcon.timer_AutoUpdate.Enabled = True
			' 24 * 60 * 60 * 1000 = 86,400,000 ms, one day, which still fits in an Integer.
			fNoteIcon.timer_AutoUpdate.Interval = 24 * 60 * 60 * 1000
		End If

		Return (result)
	End Function

	Public Function AutoUpdate_Dialog(ByVal targetURL As String) As Boolean
		Dim autoupd As New AutoUpdate
		Dim Action As Boolean = False
		' Only btn_Yes sets Yes. Not Now and Escape both return without opening the page.
		If autoupd.ShowDialog(Me) = Windows.Forms.DialogResult.Yes Then
			Action = True
			Dim targetUri As Uri = Nothing
			' Only absolute http or https addresses are opened. Action stays True even when the
			' address is rejected.
			If Uri.TryCreate(targetURL, UriKind.Absolute, targetUri) AndAlso _
			 (targetUri.Scheme = Uri.UriSchemeHttp OrElse targetUri.Scheme = Uri.UriSchemeHttps) Then
				' Quotes become %22 so the address stays one quoted argument.
				Shell("C:\Program Files\Internet Explorer\iexplore.exe """ & Replace(targetUri.AbsoluteUri, """", "%22") & """", AppWinStyle.NormalFocus)
			End If
		Else
			Action = False
		End If
		autoupd.Dispose()
		Return (Action)
	End Function


	Private Sub AutoUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim myApp As New AssemblyInfo
		Me.Text = Me.Text & myApp.Title
		Me.lbl_Title.Text = myApp.Title
		Me.lbl_CurrentVersion.Text = String.Format("You are currently running version {0}", myApp.Version)
	End Sub

	Public Sub AutoUpdate_OnAppStart()
		If myPrefs.GetSettingStr("Preferences", "AutoUpdate", "1") = 1 Then
			fNoteIcon.timer_AutoUpdate.Enabled = True
			'Check whether more than a day has passed since the last automatic update.
			Dim lastChecked As Date = myPrefs.GetSettingStr("AutoUpdate", "LastChecked", CStr(Now))
			' A missing LastChecked defaults to Now, giving 0 hours and the normal interval. Over
			' 24 hours gives 1 * 10 * 60 * 1000 = 600,000 ms, ten minutes.
			If DateDiff(DateInterval.Hour, lastChecked, Now()) > 24 Then
				'Keep it short if it hasn't been checked in a while
				fNoteIcon.timer_AutoUpdate.Interval = 1 * 10 * 60 * 1000
			Else
				'Set the next timer_AutoUpdate for the normal number of days.
				fNoteIcon.timer_AutoUpdate.Interval = 24 * 60 * 60 * 1000
			End If
		End If
	End Sub

	Private Sub btn_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Yes.Click
		Me.DialogResult = Windows.Forms.DialogResult.Yes
	End Sub

	Private Sub btn_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_No.Click
		Me.DialogResult = Windows.Forms.DialogResult.No
	End Sub
End Class
