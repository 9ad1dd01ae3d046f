using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using LanleNo.XML;
using UglyToad.PdfPig;
using XMLData.InitialValues;
using Xunit;

namespace LanleNo.Tests
{
	/// <summary>
	/// The program as it starts: from its command line, and its main menu over a contact.
	/// </summary>
	[Collection("MainForm")]
	public class MainFormTests : IDisposable
	{
		readonly string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
		readonly string contactFile;

		public MainFormTests()
		{
			Directory.CreateDirectory(dir);
			contactFile = Path.Combine(dir, "Acme.fxc");
			var contact = new RentaLiaData();
			contact.customer.Company.Name = "Acme Hoist";
			contact.customer.Project.Name = "North Dock";
			contact.customer.Project.Scenario = General.ScenarioType.CostOfOwnership;
			contact.feasibility.NextVehicle();
			contact.feasibility.vehicleData[0].VehicleName = "Reach";
			contact.roi.Labor.NumEmployee = 3;
			contact.roi.Labor.SaveEmployee = 40000;
			contact.roi.Labor.TotalSavings = 120000;
			Assert.True(contact.SaveData(contactFile));
		}

		public void Dispose()
		{
			FileName.SetValue(null, "");
			Directory.Delete(dir, true);
		}

		static readonly FieldInfo FileName = typeof(MainForm).GetField("fileName", BindingFlags.NonPublic | BindingFlags.Static);

		/// <summary>
		/// The main window as Main builds it for a contact named on the command line.
		/// </summary>
		MainForm Open(string file)
		{
			FileName.SetValue(null, file);
			MainForm mf = new MainForm();
			mf.Show();
			return mf;
		}

		internal static object Call(MainForm mf, string method, params object[] args)
		{
			return typeof(MainForm).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance, null, Array.ConvertAll(args, a => a.GetType()), null).Invoke(mf, args);
		}

		/// <summary>
		/// Runs the action, closing the message box it shows; returns the message, or null.
		/// </summary>
		internal static string Answered(Action action)
		{
			string shown = null;
			Timer timer = new Timer();
			timer.Interval = 50;
			timer.Tick += delegate
			{
				foreach (Form f in Application.OpenForms)
				{
					FieldInfo msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
					if (msg == null)
						continue;
					shown = (string)msg.GetValue(f);
					f.Close();
					return;
				}
			};
			timer.Start();
			action();
			timer.Stop();
			return shown;
		}

		/// <summary>
		/// Started with a contact and PDF, the program asks where to save the proposal (the test
		/// answers the save dialog with Enter, taking the suggested name) and writes it.
		/// </summary>
		[Fact]
		public void ProgramStartedWithPdfOptionWritesTheContactsProposal()
		{
			string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LanleNo.exe");
			string pdf = Path.Combine(dir, "Acme-Proposal.pdf");
			var start = new ProcessStartInfo("mono", "\"" + exe + "\" \"" + contactFile + "\" PDF");
			start.WorkingDirectory = dir;
			start.UseShellExecute = false;
			start.EnvironmentVariables["MONO_IOMAP"] = "all";
			using (Process program = Process.Start(start))
			{
				try
				{
					DateTime end = DateTime.Now.AddSeconds(90);
					while (!File.Exists(pdf) && DateTime.Now < end && !program.HasExited)
					{
						System.Threading.Thread.Sleep(2000);
						Process.Start("xdotool", "key Return").WaitForExit();
					}
					System.Threading.Thread.Sleep(2000);
				}
				finally
				{
					if (!program.HasExited) program.Kill();
				}
			}
			using (PdfDocument doc = PdfDocument.Open(pdf))
			{
				string first = string.Join(" ", doc.GetPage(1).GetWords());
				Assert.Contains("Acme Hoist", first);
				Assert.Contains("North Dock", first);
			}
		}

		/// <summary>
		/// Built with a contact named on its command line, the main window's menu shows the
		/// contact's customer, project and scenario.
		/// </summary>
		[Fact]
		public void MainMenuShowsTheContactsCustomerProjectAndScenario()
		{
			MainForm mf = Open(contactFile);
			try
			{
				MainMenuScreen menu = mf.getMainMenuScreen();
				Assert.True(menu.Visible);
				Assert.Equal("Acme Hoist", menu.CustomerName);
				Assert.Equal("North Dock", menu.Controls["lblProject"].Text);
				Assert.Equal(1, menu.cbScenario.SelectedIndex);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// Saved without the ROI screen shown, the contact keeps its computed ROI totals.
		/// </summary>
		[Fact]
		public void SaveWithoutShowingTheROIScreenKeepsTheROITotals()
		{
			MainForm mf = Open(contactFile);
			try
			{
				Call(mf, "mSave_Click", this, EventArgs.Empty);
				RentaLiaData saved = new RentaLiaData();
				Assert.True(saved.LoadData(contactFile));
				Assert.Equal(120000, saved.roi.Labor.TotalSavings);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// A file that is not a contact is refused and leaves the open contact as it was, so the
		/// next Save does not empty the open file.
		/// </summary>
		[Fact]
		public void RefusedFileLeavesTheOpenContact()
		{
			MainForm mf = Open(contactFile);
			try
			{
				string bad = Path.Combine(dir, "Notes.fxc");
				File.WriteAllText(bad, "Company: Acme");
				FileName.SetValue(null, bad);
				Assert.Equal("File not opened.", Answered(() => Assert.False((bool)Call(mf, "LoadData", false))));
				Assert.Equal("Acme Hoist", mf.contact.customer.Company.Name);
			}
			finally
			{
				mf.Dispose();
			}
		}

		static object Field(object o, string name)
		{
			return o.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
		}

		/// <summary>
		/// A company typed on the customer screen is in the contact at once (the name Save
		/// suggests) and on the main menu when it shows again.
		/// </summary>
		[Fact]
		public void CustomerTypedOnTheCustomerScreenReachesTheContactAndTheMainMenu()
		{
			MainForm mf = new MainForm();
			try
			{
				mf.Show();
				mf.ShowCustomerScreen();
				((TextBox)Field(Field(Field(mf, "customerScreen"), "Company"), "txtName")).Text = "Acme Hoist";
				Assert.Equal("Acme Hoist", mf.contact.customer.Company.Name);
				mf.ShowMainMenuScreen();
				Assert.Equal("Acme Hoist", mf.getMainMenuScreen().CustomerName);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// File > New builds the main menu anew, still showing the sales contact.
		/// </summary>
		[Fact]
		public void NewContactKeepsTheSalesContactOnTheMainMenu()
		{
			MainForm mf = new MainForm();
			try
			{
				mf.Salesman = "Pat";
				typeof(MainForm).GetMethod("mNew_Click", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(mf, new object[] { null, EventArgs.Empty });
				Assert.Equal("Pat", mf.getMainMenuScreen().SalesmanName);
			}
			finally
			{
				mf.Dispose();
			}
		}

		/// <summary>
		/// A full path with slashes (as the dialogs give here) is kept whole: the project
		/// manager's Email attaches the picked file, and its folder is remembered.
		/// </summary>
		[Fact]
		public void ContactPathWithSlashesIsKeptWhole()
		{
			MainForm mf = new MainForm();
			try
			{
				MethodInfo makeFullName = typeof(MainForm).GetMethod("MakeFullName", BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { typeof(string) }, null);
				Assert.Equal(contactFile, makeFullName.Invoke(mf, new object[] { contactFile }));
				Assert.Equal("Acme.fxc", mf.FilenameFromPath(contactFile));
			}
			finally
			{
				mf.Dispose();
			}
		}
	}
}
