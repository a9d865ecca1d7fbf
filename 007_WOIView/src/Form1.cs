/*
 * A form that turns on acquisition when it loads and keeps four number boxes in step with window 0
 * of the camera. On load, and again after each Apply, ShowWindow fills the boxes from GetWOI.
 * Apply first writes the boxes to the camera with SetWOI.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace WOIView
{
	/// <summary>
	/// Live view of the camera with its window of interest: the boxes hold window 0, Apply sets it
	/// and reads back what the camera took.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private AxCyveZo.AxCalreviaDCAM axCalreviaDCAM1;
		private System.Windows.Forms.NumericUpDown numX;
		private System.Windows.Forms.NumericUpDown numY;
		private System.Windows.Forms.NumericUpDown numWidth;
		private System.Windows.Forms.NumericUpDown numHeight;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Button buttonApply;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.axCalreviaDCAM1 = new AxCyveZo.AxCalreviaDCAM();
			this.numX = new System.Windows.Forms.NumericUpDown();
			this.numY = new System.Windows.Forms.NumericUpDown();
			this.numWidth = new System.Windows.Forms.NumericUpDown();
			this.numHeight = new System.Windows.Forms.NumericUpDown();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.buttonApply = new System.Windows.Forms.Button();
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.numX)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.numY)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.numWidth)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.numHeight)).BeginInit();
			this.SuspendLayout();
			// 
			// axCalreviaDCAM1
			// 
			this.axCalreviaDCAM1.Location = new System.Drawing.Point(8, 8);
			this.axCalreviaDCAM1.Name = "axCalreviaDCAM1";
			this.axCalreviaDCAM1.Size = new System.Drawing.Size(640, 480);
			this.axCalreviaDCAM1.TabIndex = 0;
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(8, 499);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(16, 16);
			this.label1.TabIndex = 1;
			this.label1.Text = "X";
			// 
			// numX
			// 
			this.numX.Location = new System.Drawing.Point(28, 496);
			this.numX.Maximum = new decimal(new int[] { 4095, 0, 0, 0 });
			this.numX.Name = "numX";
			this.numX.Size = new System.Drawing.Size(64, 20);
			this.numX.TabIndex = 2;
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(104, 499);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(16, 16);
			this.label2.TabIndex = 3;
			this.label2.Text = "Y";
			// 
			// numY
			// 
			this.numY.Location = new System.Drawing.Point(124, 496);
			this.numY.Maximum = new decimal(new int[] { 4095, 0, 0, 0 });
			this.numY.Name = "numY";
			this.numY.Size = new System.Drawing.Size(64, 20);
			this.numY.TabIndex = 4;
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(200, 499);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(40, 16);
			this.label3.TabIndex = 5;
			this.label3.Text = "Width";
			// 
			// numWidth
			// 
			this.numWidth.Location = new System.Drawing.Point(244, 496);
			this.numWidth.Maximum = new decimal(new int[] { 4095, 0, 0, 0 });
			this.numWidth.Name = "numWidth";
			this.numWidth.Size = new System.Drawing.Size(64, 20);
			this.numWidth.TabIndex = 6;
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(320, 499);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(44, 16);
			this.label4.TabIndex = 7;
			this.label4.Text = "Height";
			// 
			// numHeight
			// 
			this.numHeight.Location = new System.Drawing.Point(368, 496);
			this.numHeight.Maximum = new decimal(new int[] { 4095, 0, 0, 0 });
			this.numHeight.Name = "numHeight";
			this.numHeight.Size = new System.Drawing.Size(64, 20);
			this.numHeight.TabIndex = 8;
			// 
			// buttonApply
			// 
			this.buttonApply.Location = new System.Drawing.Point(448, 494);
			this.buttonApply.Name = "buttonApply";
			this.buttonApply.Size = new System.Drawing.Size(88, 24);
			this.buttonApply.TabIndex = 9;
			this.buttonApply.Text = "Apply";
			this.buttonApply.Click += new System.EventHandler(this.buttonApply_Click);
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(656, 525);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.buttonApply,
																		  this.numHeight,
																		  this.label4,
																		  this.numWidth,
																		  this.label3,
																		  this.numY,
																		  this.label2,
																		  this.numX,
																		  this.label1,
																		  this.axCalreviaDCAM1});
			this.Name = "Form1";
			this.Text = "WOIView";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.numX)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.numY)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.numWidth)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.numHeight)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// Turned on before the first ShowWindow, so the boxes are filled only after
			// acquisition has started.
			axCalreviaDCAM1.Acquire = true;
			ShowWindow();
		}

		// Shows window 0 as the camera holds it.
		private void ShowWindow()
		{
			short x, y, width, height;
			// When GetWOI returns false, the boxes keep their previous values and nothing tells
			// the user.
			if (axCalreviaDCAM1.GetWOI(0, out x, out y, out width, out height))
			{
				// NumericUpDown throws ArgumentOutOfRangeException for a value outside its range,
				// which here is 0 (the default Minimum) to 4095.
				numX.Value = x;
				numY.Value = y;
				numWidth.Value = width;
				numHeight.Value = height;
			}
		}

		private void buttonApply_Click(object sender, System.EventArgs e)
		{
			// Within 0 to 4095 the decimal values always fit in a short. ShowWindow then refills
			// the boxes as GetWOI reports the window, not as they were typed.
			axCalreviaDCAM1.SetWOI(0, (short)numX.Value, (short)numY.Value, (short)numWidth.Value, (short)numHeight.Value);
			ShowWindow();
		}
	}
}
