/*
 * Keeps one shared Core.CoreOld in a static field; Tasks and PCL have only empty constructors.
 */
using Microsoft.VisualBasic;
using System.Windows.Forms;
using System.Xml.Serialization;

namespace Share.Tasks
{
	public static class SharedData
	{
		/// <summary>
		/// Created when SharedData is first used; every reader gets this same instance.
		/// </summary>
		public static Core.CoreOld SharedCore = new Core.CoreOld();
	}
	
	public class Tasks
	{
		public Tasks()
		{
		}
	}
	
	public class PCL
	{
		public PCL()
		{
		}
	}
}
