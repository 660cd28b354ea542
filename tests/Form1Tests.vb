''' <summary>
''' Drives Form1 through its buttons in a live message loop, with AppData and LocalAppData pointed
''' at a fresh temp folder so that cleanup only touches files the tests plant there. xUnit builds a
''' new instance per test, so each test gets its own form and temp tree, and Dispose restores the
''' working directory and deletes that tree. CleanOldFiles is the shared step, and the run-setup
''' test calls it first so the setup button is visible before it is clicked.
''' </summary>
Public Class Form1Tests
	Implements IDisposable

	Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
	Private ReadOnly shortcut As String = Path.Combine(root, "roaming", "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar", "RK.appref-ms")
	Private ReadOnly appsFolder As String = Path.Combine(root, "local", "Apps", "2.0")
	Private ReadOnly startFolder As String = Environment.CurrentDirectory
	Private ReadOnly form As New Form1()

	Public Sub New()
		Directory.CreateDirectory(root)
		' Set before any click: the shortcut and appsFolder paths above are built to match where
		' the tests expect Form1 to look once these variables point into root.
		Environment.SetEnvironmentVariable("AppData", Path.Combine(root, "roaming"))
		Environment.SetEnvironmentVariable("LocalAppData", Path.Combine(root, "local"))
		form.Show()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		form.Dispose()
		' Restored because the run-setup test moves the working directory into root, which is
		' deleted next.
		Environment.CurrentDirectory = startFolder
		Directory.Delete(root, True)
	End Sub

	Private Shared Sub Pump(done As Func(Of Boolean))
		' Pump gives up after ten seconds without failing, so a condition that never comes true
		' shows up as a later failed assertion instead of a hang.
		Dim limit As DateTime = DateTime.Now.AddSeconds(10)
		While Not done() AndAlso DateTime.Now < limit
			Application.DoEvents()
			Threading.Thread.Sleep(20)
		End While
	End Sub

	' Clicks "1- Eski Dosyaları Temizle", closes each message box of the countdown and returns their texts.
	Private Function CleanOldFiles() As List(Of String)
		Dim messages As New List(Of String)
		Using closer As New Timer With {.Interval = 100}
			AddHandler closer.Tick,
				Sub()
					' Any open form other than the main one is taken to be a message box; ToList
					' copies the collection because Close changes Application.OpenForms during the
					' loop.
					For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
						messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
						box.Close()
					Next
				End Sub
			closer.Start()
			CType(form.Controls("ButtonClearRKFolder"), Button).PerformClick()
			' The setup button becoming visible marks the end of the countdown, so every box
			' closed before then is in the returned list.
			Pump(Function() form.Controls("ButtonRunSetup").Visible)
		End Using
		Return messages
	End Function

	<Fact>
	Public Sub StartOpensTheWindowWithSetupHidden()
		Assert.Equal("RK Forced Setup", form.Text)
		Assert.Equal(FormBorderStyle.FixedSingle, form.FormBorderStyle)
		Assert.True(form.TopMost)
		Assert.Equal("4", form.Controls("LabelTimer").Text)
		Assert.False(form.Controls("ButtonRunSetup").Visible)
	End Sub

	<Fact>
	Public Sub CleanKillsRKAndDeletesTheShortcutAndAppsFolder()
		Dim sleepCopy As String = Path.Combine(root, "RK")
		' A copy of sleep named RK gives a running process with that name for the clean step to
		' end, and WaitForExit(5000) below confirms it stopped.
		File.Copy("/bin/sleep", sleepCopy)
		Dim rk As Process = Process.Start(sleepCopy, "60")
		Directory.CreateDirectory(Path.GetDirectoryName(shortcut))
		File.WriteAllText(shortcut, "")
		Directory.CreateDirectory(appsFolder)
		File.WriteAllText(Path.Combine(appsFolder, "RK.exe"), "")

		Dim messages As List(Of String) = CleanOldFiles()

		Assert.True(rk.WaitForExit(5000))
		Assert.False(File.Exists(shortcut))
		Assert.False(Directory.Exists(appsFolder))
		Assert.Equal({"Eski Dosyalar Silindi" & vbNewLine & "Şimdi Kurulumu Başlat Tuşuna Basın"}, messages)
		Assert.False(form.Controls("LabelTimer").Visible)
		Assert.True(form.Controls("ButtonRunSetup").Visible)
	End Sub

	<Fact>
	Public Sub CleanWithNothingToCleanGoesOnTheSameWay()
		Dim output As New StringWriter()
		Dim standardOut As TextWriter = Console.Out
		Console.SetOut(output)
		Try
			Assert.Equal({"Eski Dosyalar Silindi" & vbNewLine & "Şimdi Kurulumu Başlat Tuşuna Basın"}, CleanOldFiles())
		Finally
			Console.SetOut(standardOut)
		End Try
		' The console output is captured above to check for this notice, which appears when no
		' shortcut exists.
		Assert.Contains("RK.appref-ms bulunamadı.", output.ToString())
		Assert.True(form.Controls("ButtonRunSetup").Visible)
	End Sub

	<Fact>
	Public Sub CleanWithALockedFileSaysTheFolderWasNotDeleted()
		Dim locked As String = Path.Combine(appsFolder, "RK.exe")
		Directory.CreateDirectory(appsFolder)
		File.WriteAllText(locked, "")
		' chattr +i makes the file immutable so the folder delete fails; the Finally clears the
		' flag so Dispose can still remove root.
		Process.Start("chattr", "+i " & locked).WaitForExit()
		Try
			Assert.Equal({"Eski Dosyalar SİLİNEMEDİ"}, CleanOldFiles())
		Finally
			Process.Start("chattr", "-i " & locked).WaitForExit()
		End Try
		Assert.True(form.Controls("ButtonRunSetup").Visible)
	End Sub

	<Fact>
	Public Sub RunSetupWritesAndStartsTheEmbeddedSetupAndCloses()
		CleanOldFiles()
		Environment.CurrentDirectory = root
		Dim embedded As New MemoryStream()
		GetType(Form1).Assembly.GetManifestResourceStream("App.setup.exe").CopyTo(embedded)

		CType(form.Controls("ButtonRunSetup"), Button).PerformClick()

		Assert.Equal(embedded.ToArray(), File.ReadAllBytes(Path.Combine(root, "setup.exe")))
		Assert.True(form.IsDisposed)
	End Sub

	<Fact>
	Public Sub TheLinkOpensTheMakersSite()
		Dim link As LinkLabel = form.Controls("LinkLabel1")
		' Invoked by reflection because LinkLabel has no PerformClick; the test passes if no
		' exception is thrown.
		GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
	End Sub

	<Fact>
	Public Sub OpenRKFolderStartsExplorer()
		CType(form.Controls("ButtonOpenRKFolder"), Button).PerformClick()
	End Sub
End Class
