' A reinstall helper for an app called RK. The clear button ends all running RK processes and
' starts a four-step countdown on Timer1 and LabelTimer. At step 2 of the countdown, the pinned
' taskbar shortcut and the local Apps\2.0 folder are deleted. At 0 the setup button appears, and
' clicking it extracts an embedded setup.exe, launches it and closes the form.
Imports System.IO

Namespace TortaNo
Public Class Form1
#Region "Form Load"
	Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		Me.FormBorderStyle = FormBorderStyle.FixedSingle
		Me.TopMost = True

		Me.Select()

		' Stays hidden until Timer1_Tick reaches 0, so setup can only run after the cleanup step
		' has had its chance.
		ButtonRunSetup.Visible = False

	End Sub
#End Region

	Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
		System.Diagnostics.Process.Start("www.vendor-site.example")
	End Sub

	Private Sub ButtonClearRKFolder_Click(sender As Object, e As EventArgs) Handles ButtonClearRKFolder.Click
		Dim rkProcessName As String = "RK"
		Dim rkProcesses As Process() = Process.GetProcessesByName(rkProcessName)

		' Ends every instance first, so no running RK process holds the files the countdown
		' deletes later.
		For Each rkProcess As Process In rkProcesses
			rkProcess.Kill()
			Console.WriteLine("Process " & rkProcessName & " has been closed.")
		Next


		' The countdown resets to 4 only when the timer is idle, so clicking again mid-countdown
		' doesn't restart it.
		If Not Timer1.Enabled Then
			LabelTimer.Text = 4
			LabelTimer.Visible = True
		End If
		Timer1.Enabled = True  ' Timer1'in Enabled özelliğini true zamanlayıcıyı başlat
		Timer1.Start()

	End Sub

	Private Sub ButtonRunSetup_Click(sender As Object, e As EventArgs) Handles ButtonRunSetup.Click
		Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
		Dim exeName As String = assembly.GetName().Name
		' Needs a resource named after the assembly plus ".setup.exe".
		Dim sourceStream As Stream = assembly.GetManifestResourceStream(exeName & ".setup.exe")
		Dim data() As Byte = New Byte(Convert.ToInt32(sourceStream.Length) - 1) {}
		sourceStream.Read(data, 0, data.Length)
		sourceStream.Close()
		Dim destStream As New FileStream("setup.exe", FileMode.Create, FileAccess.Write)
		destStream.Write(data, 0, data.Length)
		destStream.Close()
		System.Diagnostics.Process.Start("setup.exe")

		If Me.WindowState = FormWindowState.Normal Then
			Me.WindowState = FormWindowState.Minimized
		End If
		Me.Close() ' uygulamayı kapat
	End Sub

	Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
		Timer1.Interval = 1000 ' Her saniye aralık

		' Text is a string, and this subtraction relies on implicit numeric conversion: 4 becomes
		' 3, then 2, 1 and 0 on later ticks.
		LabelTimer.Text -= 1 ' LabelTimer'ı 1 azalt

		Select Case LabelTimer.Text
			Case 2
				' Temizlenmek istenen kısayol ve klasörlerin yolu
				Dim appDataPath As String = Environment.GetEnvironmentVariable("AppData")
				Dim taskbarPath As String = Path.Combine(appDataPath, "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar")
				Dim rkAppRefMsFile As String = "RK.appref-ms"
				Dim rkAppRefMsPath As String = Path.Combine(taskbarPath, rkAppRefMsFile)


				If File.Exists(rkAppRefMsPath) Then
					Try
						File.Delete(rkAppRefMsPath)
						Console.WriteLine($"{rkAppRefMsFile} başarıyla silindi.")
					Catch ex As Exception
						Console.WriteLine($"Hata: {ex.Message}")
					End Try
				Else
					Console.WriteLine($"{rkAppRefMsFile} bulunamadı.")
				End If


				Dim localAppDataPath As String = Environment.GetEnvironmentVariable("LocalAppData")
				Dim rkAppFolderPath As String = Path.Combine(localAppDataPath, "Apps\2.0")
				If Directory.Exists(rkAppFolderPath) Then
					Try
						' The True argument deletes the folder's whole tree.
						Directory.Delete(rkAppFolderPath, True)
					Catch ex As Exception
						Console.WriteLine($"Hata: {ex.Message}")
					End Try
				End If

				' Temizleme işlemi tamamlandı mesajını göster
				If Not Directory.Exists(rkAppFolderPath) Then
					MessageBox.Show("Eski Dosyalar Silindi" & vbNewLine & "Şimdi Kurulumu Başlat Tuşuna Basın",
				  "RK Forced Setup")
				Else
					MsgBox("Eski Dosyalar SİLİNEMEDİ")
				End If

			Case 0
				Timer1.Stop()
				LabelTimer.Visible = False
				ButtonRunSetup.Visible = True

		End Select

	End Sub

	Private Sub ButtonOpenRKFolder_Click(sender As Object, e As EventArgs) Handles ButtonOpenRKFolder.Click
		Dim appsFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Apps"
		' Explorer'ı kullanarak belirtilen yolu açın
		Process.Start("explorer.exe", appsFolderPath)
	End Sub
End Class
End Namespace
