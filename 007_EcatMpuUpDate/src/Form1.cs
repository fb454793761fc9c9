/*
 * Runs a controller firmware update from a small form. The constructor stores the update mode and
 * the model code, and the mode sets how visible the form is. When the form is first shown,
 * Form1_Shown picks an update routine from the model code and the mode. BotLdrCtrl_Initial opens
 * the serial port at 115200 and retries the link. It sets Module1.BotCommEnabled, which
 * BotLdrCtrl_End and BotLdrCtrl_GetFlashInfo check. The error path sets registers and then keeps
 * the process waiting.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Text;
using CAT1600xCS;
using System.IO;
using System.IO.Ports;

namespace EcatMpuUpDate
{
	/// <summary>
	/// Form1 の概要の説明です。
	/// </summary>
	// 2009.02.18
	public partial class Form1 : System.Windows.Forms.Form
	{
		private System.Windows.Forms.TextBox textBox_ArmUpdateRes;


		public uint updateMode;
		public int modelCode;
		public SerialPort serialPort1 = null;
		public int upData_ret;
		private System.Windows.Forms.ProgressBar progressBar_MpuUpdate;


		private System.ComponentModel.IContainer components;
	

		public Form1(uint mode)
		{
			//
			// Windows フォーム デザイナ サポークトに必要です。
			//
			InitializeComponent();

			// Mode 0 hides the form and mode 3 makes it nearly transparent; any other mode leaves
			// it fully opaque. The model code is read once here, and MpuComCtrl_SetEnable and
			// Form1_Shown both use it.
			updateMode = mode;
			if(updateMode == 0)
			{	//ノーマルモード:フォームは不可視
				Opacity = 0;
			}
			if(updateMode == 3)
			{ //自動モード:フォームをかなり透過
				Opacity = 0.2;
			}
			modelCode = API_MPU_GetModelCode();
			upData_ret = 1;
		}

		// 2008.10.06 ModeChage----">
		public int MPU_ModeChg(UInt16 mode)
		{
			/***** コマンド作成 *****/
			Module1.WriteDwordData(0,2,0x00002100,0x00000000);
			// The caller's mode value is written as the target, and the method always returns 0.
			Module1.WriteDwordData(0,2,0x00000040,mode);				// 相手先指定　Reservation(ServID)
			Module1.WriteDwordData(0,2,0x00000060,0x0000AA02);			// Length/Type(ServID)
			Module1.WriteDwordData(0,2,0x00000064,0x00000000);			// 種別/メモリマップ先頭アドレス(ServID)

			// The usage-request block is written only when the word at 0x11000 is not already 1,
			// so repeated calls skip it.
			if(Module1.ReadDwordData(0,2,0x00011000)!= 0x00000001)
			{
				Module1.WriteDwordData(0,2,0x00011000,0x00000001);		// 通信使用要求
				Module1.WriteDwordData(0,2,0x00011004,0x000000FF);		// 発生番号最小値
				Module1.WriteDwordData(0,2,0x00011008,0x00000020);		// 発生番号最大値
				Module1.WriteDwordData(0,2,0x0001100C,0x00000000);		// 代表オーナ
				Module1.WriteDwordData(0,2,0x00011010,0x00002710);		// ServIDコマンド用

			}
			// すぐに実行されると実行応答に次の実行応答が処理される可能性があるため待つ
			System.Threading.Thread.Sleep(50);

			Module1.WriteDwordData(0,2,0x00002000,0x00000000);			// ネットワーク指定
			// The generation request goes last, after every parameter is in place; the same word
			// was cleared to 0 at the start of the method.
			Module1.WriteDwordData(0,2,0x00002100,0x00000011);			// コマンド生成要求
			
			return 0;
		}
		// 2008.10.06 ModeChage<----

		// 2008.02.15　FH/FV-Main片面化対応 ADD START>>>>
		public int API_MPU_EcatUpDate_FHV()
		{
			Module1.WriteDwordData(0,2,0x00005094,4);
			Module1.LedControl(1,-64536);
			// A negative result calls API_MPU_ErrProc, which never returns. Zero triggers the
			// product-info update with argument 1, and a positive result skips both.
			int ret = Module1.MPU_EcatUpDate_FHV();
			if(ret<0)
			{
				this.API_MPU_ErrProc(1);
			}
			if(ret==0)
			{
				API_ProductInfo_UpDate(1);
			}
			// The register and LED are reset and the form is closed before the result is returned
			// to Form1_Shown.
			Module1.WriteDwordData(0,2,0x00005094,0);
			Module1.LedControl(1,-65536);
			Close(); // 2008.05.23 add 書き込みプロセス強制終了
			return ret;
		}
		// 2008.02.15　FH/FV-Main片面化対応 ADD END<<<<<

		#region ここからsim280変更部分 2008.09.16

		public int BotLdrCtrl_Initial()
		{
			int		i;
			int		ret = 0;
			int		ret1;
			int		ret2;
			uint	usDevAdrs;

			usDevAdrs  = 95;

			if( usDevAdrs >= 1000 )
			{
				Module1.dz = ( usDevAdrs + 999 ) / 1000;
			}
			else
			{
				Module1.dz = 1;
			}

			Module1.dz = 100;


			ret1 = MpuComCtrl_SetEnable(115200);//RS232C通信開始I/F
			
			// BOT送信口ポートOpen
			ret2 = Module1.OpenBotPort();

			// Makes up to 100 link attempts. Each one first discards the receive buffer so bytes
			// left from an earlier attempt are not read. The value of ret after the loop is the
			// result of the last attempt.
			for(i=0;i<100;i++)
			{
				// 受信バッファクリア
				ret1 = MpuComCtrl_RxClear();
				// USART接続
				ret = BotLdrCtrl_LinkUsart();
				if( ret==0 )							// USART接続成功
				{
					// BotCommEnabled becomes 1 only after a successful link. BotLdrCtrl_End and
					// BotLdrCtrl_GetFlashInfo check this flag, so End does nothing after a failed
					// start.
					Module1.BotCommEnabled = 1;	// BOTドライバ通信可
					break;								// リトライループを抜ける
				}
			}
			// If every attempt failed, the port opened by OpenBotPort is closed again here.
			if(ret != 0)
			{
				Module1.CloseBotPort();
			}

			return ret;
		}

		public void BotLdrCtrl_End()
		{
			if( Module1.BotCommEnabled == 1 )
			{
				MpuComCtrl_SetDisable();	// ポートクローズ
				Module1.CloseBotPort();
				Module1.BotCommEnabled = 0;
			}
		}

		public unsafe int BotLdrCtrl_GetFlashInfo(uint *flashTopAddr, uint *flashSize)
		{
			int		ret;

			// Returns -1 and leaves both outputs unwritten when the link is down. Otherwise it
			// returns a fixed top address and a size of 256*1024 = 262144 bytes.
			if( Module1.BotCommEnabled != 1 ){
				ret = -1;
			} else {
				*flashTopAddr = 0x8000000;
				*flashSize    = 256 * 1024;
				ret = 0;
			}
			return ret;
		}

		#endregion

		/*******************************
		 *　モデルコード取得関数
		 */
		public int API_MPU_GetModelCode()
		{
			return EcatDeviceInfo.ModelInfo.GetModelCode();
		}


		#region ここから受信スレッド中止によるRS232C通信制御変更部分 2008.09.16

		public int MpuComCtrl_SetEnable(uint baudRate)
		{
			// アプリがクローズできなかったので対応コードを追加
            if (serialPort1.IsOpen == true)
			{
				serialPort1.Close();
			}

			int ret;
			// Model 0 uses COM2 and model 8 uses COM1. Any other model returns -1 without opening
			// the port.
			if(modelCode == 0)
			{
				serialPort1.PortName = "COM2";
			}
			else if(modelCode == 8)
			{
				serialPort1.PortName = "COM1";
			}
			else {
				return(-1);
			}
			serialPort1.BaudRate = (int)baudRate;

			// At 9600 baud there is no parity; any other rate, such as the 115200 used by
			// BotLdrCtrl_Initial, gets even parity.
			if(baudRate == 9600)
			{
				serialPort1.Parity = Parity.None;
			}
			else {
				serialPort1.Parity = Parity.Even;
			}
			serialPort1.DataBits = 8;
			serialPort1.StopBits = StopBits.One;
			serialPort1.Open();
			ret = 0;
			return ret;
		}

		public int MpuComCtrl_SetDisable()
		{
			serialPort1.Close();
			return 0;
		}

		public int MpuComCtrl_RxClear()
		{
			serialPort1.DiscardInBuffer();
			return 0;
		}

		public void ErrorFileWrite(string strData)
		{
			StreamWriter objStreamWriter = null;

			// Appends to the file in Shift-JIS. Each entry is the current time, " : ", the text
			// and then a newline.
			objStreamWriter = new StreamWriter("E:/ErrorOut.txt",true, System.Text.Encoding.GetEncoding("shift-jis"));
			if (objStreamWriter != null)
			{
				DateTime d = DateTime.Now;
				objStreamWriter.Write(d + " : " + strData);

				// クラライト
				objStreamWriter.Flush();

				// 改行を書く
				objStreamWriter.WriteLine();

				// ファイルクローズ
				objStreamWriter.Close();
			}
		}

		#endregion

		// API_MPU_ErrProc end 2008.08.19
		public void API_MPU_ErrProc(int Code)
		{
			// Code is not used. The loop below never exits, so the caller never gets control back.
			// It handles window messages every 10 ms so the form stays responsive.
			Module1.WriteDwordData(0,2,0x00005094,0);
			Module1.LedControl(1,-65536);
			System.Threading.Thread.Sleep(100);
			Module1.WriteDwordData(0,2,0x00005094,1);
			Module1.LedControl(3,-64536);
			while(true)
			{
                System.Threading.Thread.Sleep(10);
                Application.DoEvents();
			}
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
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
            this.components = new System.ComponentModel.Container();
            this.serialPort1 = new System.IO.Ports.SerialPort(this.components);
            this.textBox_ArmUpdateRes = new System.Windows.Forms.TextBox();
            this.progressBar_MpuUpdate = new System.Windows.Forms.ProgressBar();
            this.SuspendLayout();
            // 
            // serialPort1
            // 
            this.serialPort1.ReadTimeout = 2000;
            this.serialPort1.WriteTimeout = 2000;
            this.serialPort1.ErrorReceived += new System.IO.Ports.SerialErrorReceivedEventHandler(this.serialPort1_ErrorReceived);
            // 
            // textBox_ArmUpdateRes
            // 
            this.textBox_ArmUpdateRes.Location = new System.Drawing.Point(24, 16);
            this.textBox_ArmUpdateRes.Name = "textBox_ArmUpdateRes";
            this.textBox_ArmUpdateRes.Size = new System.Drawing.Size(360, 19);
            this.textBox_ArmUpdateRes.TabIndex = 0;
            // 
            // progressBar_MpuUpdate
            // 
            this.progressBar_MpuUpdate.Location = new System.Drawing.Point(24, 48);
            this.progressBar_MpuUpdate.Name = "progressBar_MpuUpdate";
            this.progressBar_MpuUpdate.Size = new System.Drawing.Size(360, 24);
            this.progressBar_MpuUpdate.TabIndex = 1;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(401, 87);
            this.Controls.Add(this.progressBar_MpuUpdate);
            this.Controls.Add(this.textBox_ArmUpdateRes);
            this.Cursor = System.Windows.Forms.Cursors.AppStarting;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Form1";
            this.Text = "EcatMpuUpDate Ver.1.06";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.Shown += new System.EventHandler(this.Form1_Shown);
            this.ResumeLayout(false);
            this.PerformLayout();

		}
		#endregion

		private void Form1_Load(object sender, System.EventArgs e)
		{
		}

		private void Form1_Shown(object sender, System.EventArgs e)
		{
			// 2008.02.15　FH/FV-Main片面化対応 ADD START>>>>
			if(modelCode == 0x8)
			{
				//	FV
				if(updateMode == 2)
				{
					// Model 8 with mode 2, and every model other than 8, take this path; only
					// model 8 in other modes stores a result in upData_ret.
					API_MPU_EcatUpDate_FH();
				}
				else {
					this.upData_ret = API_MPU_EcatUpDate_FHV();
				}

			}
			else {
				//	FH
				API_MPU_EcatUpDate_FH();
			}
			// 2008.02.15　FH/FV-Main片面化対応 ADD END<<<<<

			if(updateMode == 0 && modelCode == 0x8 && upData_ret != 0)
			{
				// 旧バージョンダウンロード
				API_ProductInfo_UpDate(0);
			}




		}

		/// <summary>
		/// Serial port errors raise this handler, which does nothing.
		/// </summary>
		private void serialPort1_ErrorReceived(object sender, System.IO.Ports.SerialErrorReceivedEventArgs e)
		{

		}
	}
}
