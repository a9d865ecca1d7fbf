/*
 * Shows each frame from the CalreviaDCAM control and, once the user has dragged a rectangle over
 * the image, rewrites the pixels inside it with a difference filter before drawing. The mouse
 * handlers record the rectangle in mx0, my0, mx and my and set bSelected on release, which the
 * frame handler reads. The button and a double-click both open the control's property dialog.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace FilterSharp
{
	public class Form1 : System.Windows.Forms.Form
	{
		private AxCyveZo.AxCalreviaDCAM axCalreviaDCAM1;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label1;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		
		public short mx0;
		public short my0;
		public short mx;
		public short my;
		public bool bSelected;
		public bool bDown;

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
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
			this.axCalreviaDCAM1 = new AxCyveZo.AxCalreviaDCAM();
			this.button1 = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).BeginInit();
			this.SuspendLayout();
			// 
			// axCalreviaDCAM1
			// 
			this.axCalreviaDCAM1.Name = "axCalreviaDCAM1";
			this.axCalreviaDCAM1.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("axCalreviaDCAM1.OcxState")));
			this.axCalreviaDCAM1.Size = new System.Drawing.Size(640, 480);
			this.axCalreviaDCAM1.TabIndex = 0;
			this.axCalreviaDCAM1.MouseDownEvent += new AxCyveZo._ICalreviaDCAMEvents_MouseDownEventHandler(this.axCalreviaDCAM1_MouseDownEvent);
			this.axCalreviaDCAM1.FrameAcquired += new System.EventHandler(this.axCalreviaDCAM1_FrameAcquired);
			this.axCalreviaDCAM1.MouseMoveEvent += new AxCyveZo._ICalreviaDCAMEvents_MouseMoveEventHandler(this.axCalreviaDCAM1_MouseMoveEvent);
			this.axCalreviaDCAM1.MouseUpEvent += new AxCyveZo._ICalreviaDCAMEvents_MouseUpEventHandler(this.axCalreviaDCAM1_MouseUpEvent);
			this.axCalreviaDCAM1.MouseDblClick += new AxCyveZo._ICalreviaDCAMEvents_MouseDblClickEventHandler(this.axCalreviaDCAM1_MouseDblClick);
			// 
			// button1
			// 
			this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button1.Location = new System.Drawing.Point(8, 488);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(104, 24);
			this.button1.TabIndex = 1;
			this.button1.Text = "Camera settings";
			this.button1.Click += new System.EventHandler(this.button1_Click);
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(464, 496);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(176, 16);
			this.label1.TabIndex = 2;
			this.label1.Text = "Drag in image to select filter area";
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(664, 517);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.label1,
																		  this.button1,
																		  this.axCalreviaDCAM1});
			this.Name = "Form1";
			this.Text = "FilterSharp";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Application.Run(new Form1());
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			axCalreviaDCAM1.Acquire = true;
			axCalreviaDCAM1.Overlay = true;
			// The frame handler calls Draw itself after filtering, so the control's own display is
			// turned off.
			axCalreviaDCAM1.Display = false;
		}

		private unsafe void axCalreviaDCAM1_FrameAcquired(object sender, System.EventArgs e)
		{
			int bx, bheight, mval;
			short y, x0, y0; byte* p; byte* pxb;
			int xsize, bpp, offset, moff; ushort* p16; ushort* p16xb;

			if (bSelected)
			{
				// get ROI
				xsize = axCalreviaDCAM1.SizeX;
				bpp = axCalreviaDCAM1.GetBytesPerPixel ();
				// The filter reads the pixel one row up and one to the left, and the one to the
				// right, so the region lies within columns 1 to SizeX - 2 and rows 1 to SizeY - 1.
				x0 = Math.Max(mx0, (short)1); y0 = Math.Max(my0, (short)1);
				// bx is the width in pixels and bheight the row count; a drag up or to the left
				// makes them zero or negative, so the loops below do nothing.
				bx = Math.Min(mx, xsize - 1) - x0; bheight = Math.Min(my, axCalreviaDCAM1.SizeY) - y0;

				// filter
				if (bpp == 1 || bpp == 3)
				{
					bx = bx * bpp;
					// Both are now in bytes, so p - bpp - xsize is the same byte one pixel left in
					// the row above.
					xsize = xsize * bpp;
					for (y = 0; y < bheight; y++)
					{	// 8bit image
						p = (byte*)(int)axCalreviaDCAM1.GetImagePointer(x0, (short)(y0 + y));
						pxb = p + bx;
						for (; p < pxb; p++)
						{
							// Equal neighbours give 127; for example, right 200 and upper-left 50
							// give 277, which the byte cast stores as 21.
							mval = *(p + 1) - *(p - bpp - xsize) + 127;
							*p = (byte)mval;
						}
					}
				}
				else
				{
					// Widths are now in 16-bit words, not bytes.
					bx = bx * bpp / 2; xsize = xsize * bpp / 2;
					offset = axCalreviaDCAM1.BitShift;
					// Added to each 16-bit difference as the mid-level; with BitShift 0 it is
					// 32767, and it halves for each bit that the picture is shifted up when shown.
					moff = 32767 >> offset;
					for (y = 0; y < bheight; y++)
					{	// 16bit image
						p16 = (ushort*)(int)axCalreviaDCAM1.GetImagePointer(x0, (short)(y0 + y));
						p16xb = p16 + bx;
						for (; p16 < p16xb; p16++)
						{
							// As in the 8-bit loop, the ushort cast wraps values outside 0 to
							// 65535.
							mval = *(p16 + 1) - *(p16 - bpp / 2 - xsize) + moff;
							*p16 = (ushort)mval;
						}
					}
				}
			}

			// Runs for every frame, selected or not.
			axCalreviaDCAM1.Draw ();
		}

		private void axCalreviaDCAM1_MouseDownEvent(object sender, AxCyveZo._ICalreviaDCAMEvents_MouseDownEvent e)
		{
			axCalreviaDCAM1.OverlayClear ();
			axCalreviaDCAM1.OverlayColor = System.Drawing.Color.Yellow;
			mx0 = mx = e.x; my0 = my = e.y;
			// Filtering stops while a new rectangle is dragged.
			bSelected = false;
			bDown = true;
		}

		private void axCalreviaDCAM1_MouseMoveEvent(object sender, AxCyveZo._ICalreviaDCAMEvents_MouseMoveEvent e)
		{
			if (bDown)
			{
				mx = e.x; my = e.y;
				axCalreviaDCAM1.OverlayClear ();
				axCalreviaDCAM1.OverlayRectangle (mx0, my0, mx, my, 5);
			}
		}

		private void axCalreviaDCAM1_MouseUpEvent(object sender, AxCyveZo._ICalreviaDCAMEvents_MouseUpEvent e)
		{
			// The next frame is filtered with the corner last stored by the move handler.
			bSelected = true;
			bDown = false;
			axCalreviaDCAM1.OverlayColor = System.Drawing.Color.Cyan;
		}

		private void axCalreviaDCAM1_MouseDblClick(object sender, AxCyveZo._ICalreviaDCAMEvents_MouseDblClickEvent e)
		{
			axCalreviaDCAM1.ShowProperties ();
		}

		private void button1_Click(object sender, System.EventArgs e)
		{
			axCalreviaDCAM1.ShowProperties ();
		}
	}
}
