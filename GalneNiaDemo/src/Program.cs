/*
 * Starts the demo form on an STA thread, with visual styles enabled.
 */
using System;
using System.Windows.Forms;

namespace GalneNiaDemo
{
	internal static class Program
	{
		[STAThread]
		private static void Main()
		{
			Application.EnableVisualStyles();
			Application.Run(new GalneNiaDemo());
		}
	}
}
