/*
 * A Windows Forms screen that archives older accounting data on the server. InitializeComponent
 * builds a caption, one button and a read-only multiline status box. Assigning the BtnUcto
 * property wires the button's Click to BtnUcto_Click. That handler runs one stored procedure four
 * times over the current ADO connection, passing a cutoff year and a step number. Before each step
 * it appends a status line to the box.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace IxleZa.Backup
{
	[DesignerGenerated()]
	public class frmBackUp : Ixleza.Controls.IForm
	{
		public frmBackUp()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Holds designer components; they are disposed only when Dispose runs with disposing set
		/// to true.
		/// </summary>
		private System.ComponentModel.IContainer components;
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing) {
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				// Sits in finally so the base form is still disposed if disposing the components
				// throws.
				base.Dispose(disposing);
			}
		}

		[DebuggerStepThrough()]
		private void InitializeComponent() {
			this.BtnUcto = new Ixleza.Controls.IStandardButton();
			this.txtState = new Ixleza.Controls.ITextEditor();
			this.AxCaption1 = new Core.AXCaption();
			((System.ComponentModel.ISupportInitialize)this.txtState).BeginInit();
			this.SuspendLayout();
			//
			//BtnUcto
			//
			this.BtnUcto.Anchor = ((System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right));
			this.BtnUcto.Location = new System.Drawing.Point(12, 70);
			this.BtnUcto.Name = "BtnUcto";
			this.BtnUcto.Size = new System.Drawing.Size(595, 47);
			this.BtnUcto.TabIndex = 1;
			this.BtnUcto.Text = "Archivovat účetní data";
			//
			//txtState
			//
			this.txtState.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
			this.txtState.Location = new System.Drawing.Point(12, 305);
			this.txtState.Multiline = true;
			this.txtState.Name = "txtState";
			this.txtState.ReadOnly = true;
			this.txtState.Size = new System.Drawing.Size(595, 98);
			this.txtState.TabIndex = 2;
			//
			//AxCaption1
			//
			this.AxCaption1.BackColor = System.Drawing.Color.White;
			this.AxCaption1.Caption = "Archivace dat";
			this.AxCaption1.Description = "Tento nástroj slouží k archivaci starších dat pro zvýšení výkonu systému";
			this.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top;
			this.AxCaption1.Image = null;
			this.AxCaption1.Location = new System.Drawing.Point(0, 0);
			this.AxCaption1.Name = "AxCaption1";
			this.AxCaption1.Size = new System.Drawing.Size(619, 55);
			this.AxCaption1.TabIndex = 0;
			//
			//frmBackUp
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(619, 415);
			this.Controls.Add(this.txtState);
			this.Controls.Add(this.BtnUcto);
			this.Controls.Add(this.AxCaption1);
			this.Name = "frmBackUp";
			this.Text = "Archivace dat";
			((System.ComponentModel.ISupportInitialize)this.txtState).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();
		}

		internal virtual Core.AXCaption AxCaption1 {
			get { return _AxCaption1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _AxCaption1 = value; }
		}
		private Core.AXCaption _AxCaption1;
		internal virtual Ixleza.Controls.IStandardButton BtnUcto {
			get { return _BtnUcto; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				// A newly created delegate still removes the earlier subscription, because
				// delegates for the same method on the same instance compare equal.
				var click_EventHandler = new EventHandler(BtnUcto_Click);
				if (_BtnUcto != null) {
					_BtnUcto.Click -= click_EventHandler;
				}
				_BtnUcto = value;
				if (_BtnUcto != null) {
					_BtnUcto.Click += click_EventHandler;
				}
			}
		}
		private Ixleza.Controls.IStandardButton _BtnUcto;
		internal virtual Ixleza.Controls.ITextEditor txtState {
			get { return _txtState; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _txtState = value; }
		}
		private Ixleza.Controls.ITextEditor _txtState;

		private void BtnUcto_Click(object sender, System.EventArgs e)
		{
			// The same Recordset object is used for all four calls.
			ADODB.Recordset rs = new ADODB.Recordset();
			// The cutoff is the server date's year minus two, so a server year Y passes Y-2 to
			// every step.
			int aYear = Core.DateTime.ServerDateTime.ServerDate.Year - 2;

			// účetní deník
			txtState.Text += "Archivace účetního deníku..." + Constants.vbCrLf;
			// Lets the form repaint the new status line before the blocking database call.
			Application.DoEvents();
			try
			{
				// The command text is built by concatenation, and the trailing number (1 to 4)
				// selects which step of sp_Archivace_UCTO runs.
				rs.Open("EXEC sp_Archivace_UCTO " + aYear + ", 1", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1);
			}
			catch (Exception ex)
			{
				// SetProjectError makes Err() describe this exception, so the message box shows
				// its text. A failure is only reported, and the next step still runs.
				ProjectData.SetProjectError(ex);
				Ixleza.Controls.UI.MsgboxTranslated("1." + Information.Err().Description, Constants.vbOKOnly);
				ProjectData.ClearProjectError();
			}

			// deník DPH
			txtState.Text += "Archivace deníku DPH..." + Constants.vbCrLf;
			Application.DoEvents();
			try
			{
				rs.Open("EXEC sp_Archivace_UCTO " + aYear + ", 2", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Ixleza.Controls.UI.MsgboxTranslated("1." + Information.Err().Description, Constants.vbOKOnly);
				ProjectData.ClearProjectError();
			}

			// účetní deník reindex
			txtState.Text += "Reindexace účetního deníku..." + Constants.vbCrLf;
			Application.DoEvents();
			try
			{
				rs.Open("EXEC sp_Archivace_UCTO " + aYear + ", 3", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Ixleza.Controls.UI.MsgboxTranslated("1." + Information.Err().Description, Constants.vbOKOnly);
				ProjectData.ClearProjectError();
			}

			// deník DPH reindex
			txtState.Text += "Reindexace deníku DPH..." + Constants.vbCrLf;
			Application.DoEvents();
			try
			{
				rs.Open("EXEC sp_Archivace_UCTO " + aYear + ", 4", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Ixleza.Controls.UI.MsgboxTranslated("1." + Information.Err().Description, Constants.vbOKOnly);
				ProjectData.ClearProjectError();
			}

			// This line is appended whether or not any step failed.
			txtState.Text += "Archivace účetnictví je hotova." + Constants.vbCrLf;
			Application.DoEvents();
		}
	}
}
