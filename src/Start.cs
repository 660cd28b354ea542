/*
 * Drives a two-step reinstall form: the first button kills every running process named RK and
 * starts a countdown from 4 on LabelTimer, and the timer deletes a folder under LocalAppData when
 * the count reaches 2. At 0 the timer stops and reveals the second button, which writes the
 * embedded setup.exe resource to the working directory, launches it and closes the form. The
 * label's text is the only countdown state, so each tick parses and decrements it.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace TortaNo;

public partial class Start
{
    private void Start_Load(object sender, EventArgs e)
    {
        FormBorderStyle = FormBorderStyle.FixedSingle;
        TopMost = true;
        Select();
        // Hidden until Timer1_Tick reaches 0, so the cleanup step has to run before setup can be
        // started.
        ButtonRunSetup.Visible = false;
    }

    private void LinkLabel1_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
    {
        Process.Start(new ProcessStartInfo("www.reportcheck.example") { UseShellExecute = true });
    }

    private void ButtonClearRKFolder_Click(object sender, EventArgs e)
    {
        string rkProcessName = "RK";
        var rkProcesses = Process.GetProcessesByName(rkProcessName);

        foreach (var rkProcess in rkProcesses)
        {
            rkProcess.Kill();
            Console.WriteLine("Process " + rkProcessName + " has been closed.");
        }

        // The count is reset to 4 only when no countdown is running, so a second click
        // mid-countdown does not restart it.
        if (!Timer1.Enabled)
        {
            LabelTimer.Text = "4";
            LabelTimer.Visible = true;
        }
        Timer1.Enabled = true;
        Timer1.Start();
    }

    private void ButtonRunSetup_Click(object sender, EventArgs e)
    {
        var assembly = Assembly.GetExecutingAssembly();
        string projectName = assembly.GetName().Name;
        var stream = assembly.GetManifestResourceStream(projectName + ".setup.exe");
        var arrBytes = new byte[(int)stream.Length];
        stream.Read(arrBytes, 0, arrBytes.Length);
        stream.Close();
        // FileMode.Create overwrites any existing setup.exe in the current working directory.
        var fs = new FileStream("setup.exe", FileMode.Create, FileAccess.Write);
        fs.Write(arrBytes, 0, arrBytes.Length);
        fs.Close();
        Process.Start("setup.exe");

        if (WindowState == FormWindowState.Normal)
            WindowState = FormWindowState.Minimized;
        Close();
    }

    private void Timer1_Tick(object sender, EventArgs e)
    {
        // From the first tick on, each tick is one second apart.
        Timer1.Interval = 1000;
        // For example, "4" becomes "3"; ticks give 3, 2, 1, 0, so the folder is deleted on the
        // second tick and the setup button appears on the fourth.
        LabelTimer.Text = Conversions.ToString(Conversions.ToDouble(LabelTimer.Text) - 1);

        switch (LabelTimer.Text)
        {
            case "2":
                {
                    string localAppData = Environment.GetEnvironmentVariable("LocalAppData");
                    string rkAppFolderPath = Path.Combine(localAppData, @"Apps\2.0");
                    if (Directory.Exists(rkAppFolderPath))
                    {
                        try
                        {
                            // The delete is recursive; IO and access errors are swallowed, and the
                            // Exists check below decides which message is shown.
                            Directory.Delete(rkAppFolderPath, true);
                        }
                        catch (IOException)
                        {
                        }
                        catch (UnauthorizedAccessException)
                        {
                        }
                    }

                    if (!Directory.Exists(rkAppFolderPath))
                    {
                        MessageBox.Show("Eski Dosyalar Silindi", "RK Forced Setup");
                    }
                    else
                    {
                        Interaction.MsgBox("Eski Dosyalar SİLİNEMEDİ", MsgBoxStyle.OkOnly);
                    }

                    break;
                }

            case "0":
                {
                    Timer1.Stop();
                    LabelTimer.Visible = false;
                    ButtonRunSetup.Visible = true;
                    break;
                }
        }
    }
}
