/*
 * Gives the project's My namespace a hidden subclass of the Visual Basic Computer class.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.Devices;
using Microsoft.VisualBasic.FileIO;
using Microsoft.VisualBasic.MyServices;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;

namespace CP8GETEV.My
{
	[EditorBrowsable(EditorBrowsableState.Never), GeneratedCode("MyTemplate", "8.0.0.0")]
	internal class MyComputer : Computer
	{
		/// <summary>
		/// The constructor is empty; all behaviour comes from Computer.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DebuggerHidden]
		public MyComputer()
		{
		}
	}
}
