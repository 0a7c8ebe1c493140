using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using GalneNia;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace GalneNiaDemo.Tests
{
	/// <summary>
	/// Runs the real C# demo form on its own UI thread against a terminal stand-in. A WinForms
	/// Timer closes each message box, keeping its caption and text, and hands other dialogs to the
	/// test.
	/// </summary>
	public class DemoHarness
	{
		public readonly TerminalStandIn Terminal = new TerminalStandIn();
		public readonly int Port;
		public Form Form;
		public readonly List<string> Messages = new List<string>();
		public Action<Form> DialogHandler;
		private readonly HashSet<Form> handled = new HashSet<Form>();

		private DemoHarness()
		{
			Port = Terminal.Start(0);
		}

		public static void Run(Action<DemoHarness> script)
		{
			DemoHarness h = new DemoHarness();
			Exception failure = null;
			Thread ui = new Thread(() =>
			{
				h.Form = new global::GalneNiaDemo.GalneNiaDemo();
				System.Windows.Forms.Timer closer = new System.Windows.Forms.Timer { Interval = 100 };
				closer.Tick += h.OnTick;
				h.Form.Shown += (sender, e) =>
				{
					try
					{
						script(h);
					}
					catch (Exception ex)
					{
						failure = ex;
					}
					closer.Stop();
					h.Form.Close();
				};
				closer.Start();
				Application.Run(h.Form);
			});
			ui.SetApartmentState(ApartmentState.STA);
			ui.Start();
			if (!ui.Join(30000))
			{
				failure = new TimeoutException("The form did not finish");
			}
			h.Terminal.Stop();
			if (failure != null)
			{
				throw new Exception(failure.Message, failure);
			}
		}

		private void OnTick(object sender, EventArgs e)
		{
			foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
			{
				if (open == Form || !open.Visible || !handled.Add(open))
				{
					continue;
				}
				FieldInfo text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
				if (text != null)
				{
					Messages.Add(open.Text + ": " + text.GetValue(open));
					open.Close();
				}
				else if (DialogHandler != null)
				{
					// Posted, so that this Tick ends and the timer keeps serving the dialogs it opens.
					Action<Form> handler = DialogHandler;
					open.BeginInvoke(new Action(() => handler(open)));
				}
			}
		}

		public T Ctl<T>(string name, Control owner = null) where T : Control
		{
			return (T)(owner ?? Form).Controls.Find(name, true)[0];
		}

		public void SetText(string name, string text)
		{
			Ctl<Control>(name).Text = text;
		}

		/// <summary>
		/// Shows the button's tab, clicks it, and gives back the message boxes it raised.
		/// </summary>
		public string Click(string name, Control owner = null)
		{
			Button button = Ctl<Button>(name, owner);
			Control page = button.Parent;
			while (page != null && !(page is TabPage))
			{
				page = page.Parent;
			}
			if (page != null)
			{
				((TabControl)page.Parent).SelectedTab = (TabPage)page;
			}
			int before = Messages.Count;
			button.PerformClick();
			Application.DoEvents();
			return string.Join(" | ", Messages.Skip(before));
		}

		public void Connect()
		{
			SetText("TextBoxIpAdd", "127.0.0.1");
			SetText("TextBoxPort", Port.ToString());
			Assert.Equal("Done: Connected", Click("ButtonConnect"));
		}

		public string Status => Ctl<RichTextBox>("RichTextBoxStatus").Text;

		public string Cell(int row, string column)
		{
			return Convert.ToString(Ctl<DataGridView>("DataGridView").Rows[row].Cells[column].Value);
		}
	}
}
