using System.Windows.Forms;

namespace Share.Tasks
{
	public partial class UITaskEditor
	{
		public UITaskEditor()
		{
			
			//This call is required by the Windows Form Designer.
			InitializeComponent();
			
			//Add any initialization after the InitializeComponent() call
			Obrolin_Tasks_Seznam1.Nacist();
		}
	}
}
