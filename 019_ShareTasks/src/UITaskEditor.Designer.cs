using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace Share.Tasks
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class UITaskEditor : Ixleza.Controls.IForm
	{
		private System.ComponentModel.IContainer components;
		[AccessedThroughProperty("Obrolin_Tasks_Seznam1")]
		private Core.ctlUlohySady _Obrolin_Tasks_Seznam1;
		[AccessedThroughProperty("IFormMainBar1")]
		private Ixleza.Controls.IFormMainBar _IFormMainBar1;
		
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		
		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UITaskEditor));
			this.Obrolin_Tasks_Seznam1 = new Core.ctlUlohySady();
			this.IFormMainBar1 = new Ixleza.Controls.IFormMainBar();
			this.SuspendLayout();
			//
			//Obrolin_Tasks_Seznam1
			//
			this.Obrolin_Tasks_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.Obrolin_Tasks_Seznam1.Location = new System.Drawing.Point(0, 35);
			this.Obrolin_Tasks_Seznam1.Name = "Obrolin_Tasks_Seznam1";
			this.Obrolin_Tasks_Seznam1.Size = new System.Drawing.Size(734, 380);
			this.Obrolin_Tasks_Seznam1.TabIndex = 0;
			this.Obrolin_Tasks_Seznam1.ViewTaskRunButton = false;
			//
			//IFormMainBar1
			//
			this.IFormMainBar1.AutoTranslate = true;
			this.IFormMainBar1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("IFormMainBar1.BackgroundImage")));
			this.IFormMainBar1.CustomMenus = (System.Collections.Generic.List<Ixleza.Controls.IFormMainBarCustomMenu>)resources.GetObject("IFormMainBar1.CustomMenus");
			this.IFormMainBar1.DateFrom = new DateTime(2015, 4, 20, 0, 0, 0, 0);
			this.IFormMainBar1.DateTo = new DateTime(2015, 4, 20, 0, 0, 0, 0);
			this.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains;
			this.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top;
			this.IFormMainBar1.FilterDateFrom = true;
			this.IFormMainBar1.FilterDateTo = true;
			this.IFormMainBar1.Image = null;
			this.IFormMainBar1.ImageSize = new System.Drawing.Size(32, 32);
			this.IFormMainBar1.Location = new System.Drawing.Point(0, 0);
			this.IFormMainBar1.MainToolbar = null;
			this.IFormMainBar1.Name = "IFormMainBar1";
			this.IFormMainBar1.Padding = new System.Windows.Forms.Padding(10, 10, 0, 10);
			this.IFormMainBar1.SearchText = "";
			this.IFormMainBar1.Size = new System.Drawing.Size(734, 35);
			this.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastDay;
			this.IFormMainBar1.TabIndex = 1;
			this.IFormMainBar1.Text = "Naplánované úlohy";
			this.IFormMainBar1.ViewDateSelector = false;
			this.IFormMainBar1.ViewDateSelectorTo = false;
			this.IFormMainBar1.ViewGridLayoutButton = false;
			this.IFormMainBar1.ViewSearchField = false;
			this.IFormMainBar1.ViewShowButton = false;
			this.IFormMainBar1.ViewToolBox = false;
			//
			//UITaskEditor
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(734, 415);
			this.Controls.Add(this.Obrolin_Tasks_Seznam1);
			this.Controls.Add(this.IFormMainBar1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.KeyPreview = true;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "UITaskEditor";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Naplánované úlohy";
			this.ResumeLayout(false);
			
		}
		
		internal virtual Core.ctlUlohySady Obrolin_Tasks_Seznam1
		{
			get {
				return _Obrolin_Tasks_Seznam1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_Obrolin_Tasks_Seznam1 = value;
			}
		}
		internal virtual Ixleza.Controls.IFormMainBar IFormMainBar1
		{
			get {
				return _IFormMainBar1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				_IFormMainBar1 = value;
			}
		}
	}
}
