/*
 * Hosts a camera ActiveX view in a Windows Forms window where the user picks camera, mode, frame
 * rate and palette, adjusts shutter and gain, and reads pixel levels. Selection cascades through
 * combo events: load fills the camera list, a camera change refills modes, a mode change refills
 * rates, and selecting a rate rebuilds the shutter and gain sliders. The shared flag m_bAbs
 * chooses between a log-mapped absolute shutter slider and the raw integer shutter. Each acquired
 * frame refreshes a grid of pixel values near the view's scroll position.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace DcamControl
{
	/// <summary>
	/// Form1 の概要の説明です。
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private AxCyveZo.AxCalreviaDCAM axCalreviaDCAM1;
		private System.Windows.Forms.ComboBox comboCamera;
		private System.Windows.Forms.ComboBox comboMode;
		private System.Windows.Forms.ComboBox comboRate;
		private System.Windows.Forms.ComboBox comboPalette;
		private AxMSFlexGridLib.AxMSFlexGrid axMSFlexGrid1;
		private System.Windows.Forms.TrackBar trackShutter;
		private System.Windows.Forms.TrackBar trackGain;
		private System.Windows.Forms.Label pixelBox;
		private System.Windows.Forms.Label yBox;
		private System.Windows.Forms.Label xBox;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label shutterBox;
		private System.Windows.Forms.Label gainBox;
		private System.Windows.Forms.GroupBox groupBox;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.CheckBox checkAbs;
		/// <summary>
		/// True when the shutter is driven through its absolute feature value with a log-mapped
		/// slider, false when the raw integer Shutter is used; set at load from the camera's
		/// capability and later by the checkbox.
		/// </summary>
		private bool m_bAbs;

		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			//
			// WIN フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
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

		#region Windows フォーム デザイナで生成されたコード 
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.axCalreviaDCAM1 = new AxCyveZo.AxCalreviaDCAM();
			this.comboCamera = new System.Windows.Forms.ComboBox();
			this.comboMode = new System.Windows.Forms.ComboBox();
			this.comboRate = new System.Windows.Forms.ComboBox();
			this.comboPalette = new System.Windows.Forms.ComboBox();
			this.trackShutter = new System.Windows.Forms.TrackBar();
			this.trackGain = new System.Windows.Forms.TrackBar();
			this.axMSFlexGrid1 = new AxMSFlexGridLib.AxMSFlexGrid();
			this.pixelBox = new System.Windows.Forms.Label();
			this.yBox = new System.Windows.Forms.Label();
			this.xBox = new System.Windows.Forms.Label();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.label5 = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.shutterBox = new System.Windows.Forms.Label();
			this.gainBox = new System.Windows.Forms.Label();
			this.groupBox = new System.Windows.Forms.GroupBox();
			this.label9 = new System.Windows.Forms.Label();
			this.label8 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.checkAbs = new System.Windows.Forms.CheckBox();
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.trackShutter)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.trackGain)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.axMSFlexGrid1)).BeginInit();
			this.groupBox.SuspendLayout();
			this.SuspendLayout();
			// 
			// axCalreviaDCAM1
			// 
			this.axCalreviaDCAM1.Location = new System.Drawing.Point(224, 16);
			this.axCalreviaDCAM1.Name = "axCalreviaDCAM1";
			this.axCalreviaDCAM1.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("axCalreviaDCAM1.OcxState")));
			this.axCalreviaDCAM1.Size = new System.Drawing.Size(384, 288);
			this.axCalreviaDCAM1.TabIndex = 0;
			this.axCalreviaDCAM1.MouseMoveEvent += new AxCyveZo._ICalreviaDCAMEvents_MouseMoveEventHandler(this.axCalreviaDCAM1_MouseMoveEvent);
			this.axCalreviaDCAM1.FrameAcquired += new System.EventHandler(this.axCalreviaDCAM1_FrameAcquired);
			// 
			// comboCamera
			// 
			this.comboCamera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboCamera.Location = new System.Drawing.Point(10, 32);
			this.comboCamera.Name = "comboCamera";
			this.comboCamera.Size = new System.Drawing.Size(192, 21);
			this.comboCamera.TabIndex = 1;
			this.comboCamera.SelectedIndexChanged += new System.EventHandler(this.comboCamera_SelectedIndexChanged);
			// 
			// comboMode
			// 
			this.comboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboMode.Location = new System.Drawing.Point(10, 80);
			this.comboMode.Name = "comboMode";
			this.comboMode.Size = new System.Drawing.Size(192, 21);
			this.comboMode.TabIndex = 2;
			this.comboMode.SelectedIndexChanged += new System.EventHandler(this.comboMode_SelectedIndexChanged);
			// 
			// comboRate
			// 
			this.comboRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboRate.Location = new System.Drawing.Point(10, 128);
			this.comboRate.Name = "comboRate";
			this.comboRate.Size = new System.Drawing.Size(72, 21);
			this.comboRate.TabIndex = 3;
			this.comboRate.SelectedIndexChanged += new System.EventHandler(this.comboRate_SelectedIndexChanged);
			// 
			// comboPalette
			// 
			this.comboPalette.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboPalette.Location = new System.Drawing.Point(106, 128);
			this.comboPalette.Name = "comboPalette";
			this.comboPalette.Size = new System.Drawing.Size(96, 21);
			this.comboPalette.TabIndex = 4;
			this.comboPalette.SelectedIndexChanged += new System.EventHandler(this.comboPalette_SelectedIndexChanged);
			// 
			// trackShutter
			// 
			this.trackShutter.Location = new System.Drawing.Point(2, 206);
			this.trackShutter.Name = "trackShutter";
			this.trackShutter.Size = new System.Drawing.Size(168, 34);
			this.trackShutter.TabIndex = 5;
			this.trackShutter.TickStyle = System.Windows.Forms.TickStyle.None;
			this.trackShutter.Scroll += new System.EventHandler(this.trackShutter_Scroll);
			// 
			// trackGain
			// 
			this.trackGain.Location = new System.Drawing.Point(2, 259);
			this.trackGain.Name = "trackGain";
			this.trackGain.Size = new System.Drawing.Size(168, 34);
			this.trackGain.TabIndex = 6;
			this.trackGain.TickStyle = System.Windows.Forms.TickStyle.None;
			this.trackGain.Scroll += new System.EventHandler(this.trackGain_Scroll);
			// 
			// axMSFlexGrid1
			// 
			this.axMSFlexGrid1.Location = new System.Drawing.Point(216, 320);
			this.axMSFlexGrid1.Name = "axMSFlexGrid1";
			this.axMSFlexGrid1.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("axMSFlexGrid1.OcxState")));
			this.axMSFlexGrid1.Size = new System.Drawing.Size(392, 88);
			this.axMSFlexGrid1.TabIndex = 7;
			// 
			// pixelBox
			// 
			this.pixelBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.pixelBox.Location = new System.Drawing.Point(128, 40);
			this.pixelBox.Name = "pixelBox";
			this.pixelBox.Size = new System.Drawing.Size(40, 16);
			this.pixelBox.TabIndex = 8;
			// 
			// yBox
			// 
			this.yBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.yBox.Location = new System.Drawing.Point(72, 40);
			this.yBox.Name = "yBox";
			this.yBox.Size = new System.Drawing.Size(40, 16);
			this.yBox.TabIndex = 9;
			// 
			// xBox
			// 
			this.xBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.xBox.Location = new System.Drawing.Point(16, 40);
			this.xBox.Name = "xBox";
			this.xBox.Size = new System.Drawing.Size(40, 16);
			this.xBox.TabIndex = 10;
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(10, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(96, 16);
			this.label1.TabIndex = 12;
			this.label1.Text = "Camera";
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(10, 64);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(96, 16);
			this.label2.TabIndex = 13;
			this.label2.Text = "Mode";
			// 
			// label3
			// 
			this.label3.Location = new System.Drawing.Point(10, 112);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(64, 16);
			this.label3.TabIndex = 14;
			this.label3.Text = "FPS";
			// 
			// label4
			// 
			this.label4.Location = new System.Drawing.Point(106, 112);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(88, 16);
			this.label4.TabIndex = 15;
			this.label4.Text = "Palette";
			// 
			// label5
			// 
			this.label5.Location = new System.Drawing.Point(10, 187);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(48, 16);
			this.label5.TabIndex = 16;
			this.label5.Text = "Shutter";
			// 
			// label6
			// 
			this.label6.Location = new System.Drawing.Point(10, 240);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(96, 16);
			this.label6.TabIndex = 17;
			this.label6.Text = "Gain";
			// 
			// shutterBox
			// 
			this.shutterBox.Location = new System.Drawing.Point(170, 206);
			this.shutterBox.Name = "shutterBox";
			this.shutterBox.Size = new System.Drawing.Size(49, 16);
			this.shutterBox.TabIndex = 18;
			// 
			// gainBox
			// 
			this.gainBox.Location = new System.Drawing.Point(176, 259);
			this.gainBox.Name = "gainBox";
			this.gainBox.Size = new System.Drawing.Size(40, 16);
			this.gainBox.TabIndex = 19;
			// 
			// groupBox
			// 
			this.groupBox.Controls.AddRange(new System.Windows.Forms.Control[] {
																				   this.label9,
																				   this.label8,
																				   this.label7,
																				   this.xBox,
																				   this.yBox,
																				   this.pixelBox});
			this.groupBox.Location = new System.Drawing.Point(10, 320);
			this.groupBox.Name = "groupBox";
			this.groupBox.Size = new System.Drawing.Size(184, 80);
			this.groupBox.TabIndex = 20;
			this.groupBox.TabStop = false;
			this.groupBox.Text = "Cursor";
			// 
			// label9
			// 
			this.label9.Location = new System.Drawing.Point(128, 16);
			this.label9.Name = "label9";
			this.label9.Size = new System.Drawing.Size(40, 16);
			this.label9.TabIndex = 13;
			this.label9.Text = "Level";
			// 
			// label8
			// 
			this.label8.Location = new System.Drawing.Point(80, 16);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(24, 16);
			this.label8.TabIndex = 12;
			this.label8.Text = "Y";
			// 
			// label7
			// 
			this.label7.Location = new System.Drawing.Point(24, 16);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(32, 16);
			this.label7.TabIndex = 11;
			this.label7.Text = "X";
			// 
			// checkAbs
			// 
			this.checkAbs.AutoSize = true;
			this.checkAbs.Location = new System.Drawing.Point(82, 187);
			this.checkAbs.Name = "checkAbs";
			this.checkAbs.Size = new System.Drawing.Size(67, 17);
			this.checkAbs.TabIndex = 21;
			this.checkAbs.Text = "Absolute";
			this.checkAbs.UseVisualStyleBackColor = true;
			this.checkAbs.CheckedChanged += new System.EventHandler(this.checkAbs_CheckedChanged);
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(616, 429);
			this.Controls.Add(this.checkAbs);
			this.Controls.Add(this.groupBox);
			this.Controls.Add(this.gainBox);
			this.Controls.Add(this.shutterBox);
			this.Controls.Add(this.label6);
			this.Controls.Add(this.label5);
			this.Controls.Add(this.label4);
			this.Controls.Add(this.label3);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.axMSFlexGrid1);
			this.Controls.Add(this.trackGain);
			this.Controls.Add(this.trackShutter);
			this.Controls.Add(this.comboPalette);
			this.Controls.Add(this.comboRate);
			this.Controls.Add(this.comboMode);
			this.Controls.Add(this.comboCamera);
			this.Controls.Add(this.axCalreviaDCAM1);
			this.Name = "Form1";
			this.Text = "DcamSharp";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.axCalreviaDCAM1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.trackShutter)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.trackGain)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.axMSFlexGrid1)).EndInit();
			this.groupBox.ResumeLayout(false);
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		#endregion

		/// <summary>
		/// アプリケーションのメイン エントリ ポイントです。
		/// </summary>
		/// 
		[STAThread]
		static void Main() 
		{
			Application.EnableVisualStyles();
			Application.Run(new Form1());
		}

		private void InitializeRates()
		{
			Array rateList = (Array)axCalreviaDCAM1.GetRateList();
			comboRate.Items.Clear();

			for (int i = 0; i < rateList.Length; i++) {
				comboRate.Items.Add(rateList.GetValue(i));
			}
			// Picks the last rate, or -1 (no selection) when the list is empty; setting the index
			// raises comboRate_SelectedIndexChanged, which applies the rate and rebuilds both
			// sliders.
			comboRate.SelectedIndex = rateList.Length - 1;

			SetSliders();
		}

		private void InitializeModes()
		{
			// Also catches failures from InitializeRates and the rate handler it triggers, since
			// both run inside this block.
			try {
				Array modeList = (Array)axCalreviaDCAM1.GetModeList();
				comboMode.Items.Clear();

				for (int i = 0; i < modeList.Length; i++) {
					comboMode.Items.Add(modeList.GetValue(i));
				}
				comboMode.SelectedIndex = 0;

				InitializeRates();
			}
				catch (Exception ex) {
				MessageBox.Show(ex.Message);
			}
		}

		// 
		// コントロールの初期値を表示する
		//
		private void SetSliders()
		{
			gainBox.Text = string.Format("{0}", axCalreviaDCAM1.Gain);
		}

		//
		// フォームのロード関数。カメラ、モード情報の表示初期化
		//
		private void Form1_Load(object sender, System.EventArgs e)
		{
			try {
				Array cameraList = (Array)axCalreviaDCAM1.GetCameraList();

				for (int i = 0; i < cameraList.Length; i++) {
					comboCamera.Items.Add(cameraList.GetValue(i));
				}
				// Raises comboCamera_SelectedIndexChanged, which sets the camera and fills the
				// modes before the shutter capability is checked below.
				comboCamera.SelectedIndex = 0;

				// Without absolute shutter support the checkbox stays disabled, so m_bAbs remains
				// false and only the raw shutter path is used.
				if (axCalreviaDCAM1.GetFeatureCapability("Shutter", "Absolute")) {
					m_bAbs = true;
					axCalreviaDCAM1.SetFeatureControl("Shutter", "Absolute", true);
					checkAbs.Enabled = true;
					// Changing Checked from false raises checkAbs_CheckedChanged, which applies
					// the flag again and rebuilds the rates.
					checkAbs.Checked = true;
				}
				else {
					m_bAbs = false;
					checkAbs.Enabled = false;
				}

				InitializeModes();

				// Order matters: comboPalette_SelectedIndexChanged passes the item's index
				// straight to Palette.
				comboPalette.Items.Add("Gray");
				comboPalette.Items.Add("Inverse");
				comboPalette.Items.Add("Saturated");
				comboPalette.Items.Add("Isodense");
				comboPalette.Items.Add("Rainbow");
				comboPalette.Items.Add("Spectra");
				comboPalette.Items.Add("Multiphase");
				comboPalette.Items.Add("Random");
				comboPalette.SelectedIndex = 0;

				// Minimum and Maximum are set before Value because TrackBar rejects a value
				// outside its current range.
				trackGain.Minimum = axCalreviaDCAM1.GetGainMin();
				trackGain.Maximum = axCalreviaDCAM1.GetGainMax();
				trackGain.Value = axCalreviaDCAM1.Gain;

				// Acquisition starts last, after every list and slider is set. If any earlier call
				// throws, the catch shows why and skips the remaining setup and acquisition.
				axCalreviaDCAM1.Acquire = true;
			}
				catch (Exception ex) {
				MessageBox.Show(ex.Message);
			}
		}

		//
		// カメラ選択関数
		//
		private void comboCamera_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			try {
				// The camera is chosen by list position, so the combo order must match
				// GetCameraList.
				axCalreviaDCAM1.Camera = comboCamera.SelectedIndex;
				InitializeModes();
			}
				catch {
			}
		}

		//
		// モード選択関数
		//
		private void comboMode_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			axCalreviaDCAM1.Mode = comboMode.SelectedIndex;
			InitializeRates();

			int bpp = axCalreviaDCAM1.GetBytesPerPixel();
			// Palettes apply only to 1- or 2-byte pixels; other formats leave the combo disabled.
			comboPalette.Enabled = (bpp == 1 || bpp == 2);

			SetSliders();
		}

		// 
		// 速度選択関数
		// シャッタ速度の制御を含む
		//
		private void comboRate_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// The selected item is unboxed to float, so the rate list must hold float values or
			// the cast throws.
			axCalreviaDCAM1.Rate = (float)comboRate.Items[comboRate.SelectedIndex];

			// 絶対値経由の制御
			if (m_bAbs) {
				axCalreviaDCAM1.SetFeatureControl("Shutter", "Absolute", true);
				axCalreviaDCAM1.GetFeatureControl("Shutter", "Absolute"); 

				float min = axCalreviaDCAM1.GetFeatureMin("Shutter");
				float max = axCalreviaDCAM1.GetFeatureMax("Shutter");
				float shutterFeat = axCalreviaDCAM1.GetFeature("Shutter");
				shutterBox.Text = string.Format("{0:F5}", shutterFeat);

				// トラックバーは線形制御なので、対数スケールの絶対値を線形スケールに変換する
				int trackMax = 32000;
				// Requires min greater than zero for the logarithms; the inverse mapping below
				// turns the current shutter back into a slider position. Example with min 0.001
				// and max 1: m is about 3.003 and b about -3.003, so a shutter of about 0.0316
				// gives feat about 0.5005 and position about 16000, the midpoint.
				trackShutter.Minimum = 0;
				trackShutter.Maximum = trackMax;
				
				float p = (max - min) / trackMax;
				double m, b;
				m = Math.Log10(max / min) / (max - min);
				b = Math.Log10(min) - min * m;
				float feat = (float)((Math.Log10(shutterFeat) - b) / m);
				int trackVal = (int)((feat - min) / p);
				// The camera's reported shutter must lie within min and max so the position lands
				// in 0 to 32000.
				trackShutter.Value = trackVal;
			}
			// シャッタ値経由の制御
			else {
				axCalreviaDCAM1.SetFeatureControl("Shutter", "Absolute", false);
				trackShutter.Minimum = axCalreviaDCAM1.GetShutterMin();
				trackShutter.Maximum = axCalreviaDCAM1.GetShutterMax();
				trackShutter.Value = axCalreviaDCAM1.Shutter;
				shutterBox.Text = string.Format("{0}", trackShutter.Value);
			}

			trackGain.Minimum = axCalreviaDCAM1.GetGainMin();
			trackGain.Maximum = axCalreviaDCAM1.GetGainMax();
			trackGain.Value = axCalreviaDCAM1.Gain;
		}

		//
		// カメラ画像取り込み関数
		// 取り込みごとにグリッドの画素値表示を更新する
		//
		private void axCalreviaDCAM1_FrameAcquired(object sender, System.EventArgs e)
		{
			int scrollX = axCalreviaDCAM1.ScrollX;
			int scrollY = axCalreviaDCAM1.ScrollY;
			string str;

			// Row 0 and column 0 of the grid are headers; rows 1-4 and columns 1-5 show pixels
			// offset by the scroll, so with scrollX 10 and scrollY 0 the top-left data cell shows
			// pixel (11, 1).
			for (short y = 1;  y <= 4; y++) {
				str = string.Format("{0}     ", y+scrollY);
				axMSFlexGrid1.set_TextMatrix(y, 0, str);

				for (short x = 1; x <= 5; x++) {
					// Column headers are written only while filling the first row, since they are
					// the same for every row.
					if (y == 1) {
						str = string.Format("{0}     ", x+scrollX);
						axMSFlexGrid1.set_TextMatrix(0, x, str);
					}

					long pixel = axCalreviaDCAM1.GetPixel((short)(x+scrollX), (short)(y+scrollY));
					str = string.Format("{0}", pixel);
					axMSFlexGrid1.set_TextMatrix(y, x, str);
				}
			}
		}

		//
		// パレットの設定
		//
		private void comboPalette_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			int bpp = axCalreviaDCAM1.GetBytesPerPixel();
			if (bpp == 1 || bpp == 2) {
				axCalreviaDCAM1.Palette = comboPalette.SelectedIndex;
			}
		}

		//
		// シャッタ調整スライダー
		//
		private void trackShutter_Scroll(object sender, System.EventArgs e)
		{
			int trackVal = trackShutter.Value;
			string str;

			if (m_bAbs) {
				// 線形なスライダー値を絶対値に変換
				int trackMax = 32000;

				float min = axCalreviaDCAM1.GetFeatureMin("Shutter");
				float max = axCalreviaDCAM1.GetFeatureMax("Shutter");
				double p = (max - min) / trackMax;
				// Maps the slider linearly onto min..max, then the exponent below makes it
				// logarithmic: position 0 gives min, 32000 gives max.
				float feat = (float)(trackVal * p + min);
				// Guards against float rounding pushing the top position slightly past max.
				if (feat > max) {
					feat = max;
				}

				// シャッタ値が線形目盛りにならないので対数に変換
				double m, b;
				m = Math.Log10(max / min) / (max - min);
				b = Math.Log10(min) - min * m;

				// 指数に変換してからFeature値として書き込む
				float f = (float)Math.Pow(10, m*feat + b);
				axCalreviaDCAM1.SetFeature("Shutter", f);
				str = string.Format("{0:F5}", f);
			}
			else {
				// Raw mode writes the slider value unchanged, because its range came from
				// GetShutterMin and GetShutterMax.
				axCalreviaDCAM1.Shutter = trackVal;
				str = string.Format("{0}", trackVal);
			}

			shutterBox.Text = str;
		}

		//
		// ゲイン調整用スライダー
		// スクロールイベントによりゲイン値とボックス表示を変更
		//
		private void trackGain_Scroll(object sender, System.EventArgs e)
		{
			int gain = trackGain.Value;
			// The slider range was set from GetGainMin and GetGainMax, so its value passes
			// straight to the camera.
			axCalreviaDCAM1.Gain = gain;
			gainBox.Text = string.Format("{0}", gain);
		}

		//
		// マウス移動イベント。座標と輝度をボックスに表示する
		//
		private void axCalreviaDCAM1_MouseMoveEvent(object sender, AxCyveZo._ICalreviaDCAMEvents_MouseMoveEvent e)
		{
			// A drag out of the view reports points off the picture, which have no level.
			if (e.x < 0 || e.y < 0 || e.x >= axCalreviaDCAM1.SizeX || e.y >= axCalreviaDCAM1.SizeY) return;
			xBox.Text = string.Format("{0}", e.x);
			yBox.Text = string.Format("{0}", e.y);
			// The level is read from the current frame at the cursor position, so it may change on
			// the next frame even without mouse movement.
			pixelBox.Text = string.Format("{0}", axCalreviaDCAM1.GetPixel(e.x, e.y));
		}

		//
		// 絶対値制御ボタン
		// 制御対象を絶対値にし、表示を更新
		//
		private void checkAbs_CheckedChanged(object sender, System.EventArgs e)
		{
			// The checkbox is enabled only for cameras reporting absolute shutter capability at
			// load.
			m_bAbs = checkAbs.Checked;
			axCalreviaDCAM1.SetFeatureControl("Shutter", "Absolute", m_bAbs);
			// Reselecting the last rate rebuilds the shutter slider in the newly chosen scale.
			InitializeRates();
		}
	}
}
