/*
 * Shows a three-tab settings dialog that loads saved values from the shared Config fields into its
 * controls, lets the user edit them, and on OK writes them back to both the current user's
 * registry key and Config. FormConfig_Load fills the software list from SoftContents, then copies
 * each Config value into its control. The click and CheckedChanged handlers only enable or disable
 * the inputs that depend on a choice. ButtonOK_Click first validates the chosen software and any
 * manual folder, then saves, and handles startup checking separately through AutoRunReg.
 */
using System;
using System.IO;
using Microsoft.Win32;
using System.Windows.Forms;

namespace PelbeZo
{
	public class FormConfig : System.Windows.Forms.Form
	{
		#region 変数

		private System.ComponentModel.IContainer components = null;

		internal System.Windows.Forms.CheckBox CheckBoxPrxyReq;
		internal System.Windows.Forms.TabControl TabControl;
		internal System.Windows.Forms.TabPage TabPageBasic;
		internal System.Windows.Forms.Label LabelMsg;
		internal System.Windows.Forms.GroupBox GroupBox5;
		internal System.Windows.Forms.Label Label5;
		internal System.Windows.Forms.CheckBox CheckBoxAlltexture;
		internal System.Windows.Forms.CheckBox CheckBoxPlnFileBackup;
		internal System.Windows.Forms.ComboBox ComboBoxUseSoft;
		internal System.Windows.Forms.Label labelSoft;
		internal System.Windows.Forms.GroupBox GroupBox3;
		internal System.Windows.Forms.Button ButtonInTagtBrows;
		internal System.Windows.Forms.TextBox TextBoxInstlTrgt;
		internal System.Windows.Forms.RadioButton RadioButtonInstlTrgtMANUAL;
		internal System.Windows.Forms.RadioButton RadioButtonInstlTrgtAUTO;
		internal System.Windows.Forms.TabPage TabPageProxy;
		internal System.Windows.Forms.GroupBox GroupBox2;
		internal System.Windows.Forms.TextBox TextBoxPW;
		internal System.Windows.Forms.Label Label4;
		internal System.Windows.Forms.TextBox TextBoxUser;
		internal System.Windows.Forms.Label Label3;
		internal System.Windows.Forms.TextBox TextBoxPort;
		internal System.Windows.Forms.TextBox TextBoxAddress;
		internal System.Windows.Forms.Label Label2;
		internal System.Windows.Forms.Label Label1;
		internal System.Windows.Forms.GroupBox GroupBox1;
		internal System.Windows.Forms.RadioButton RadioButtonGetWebProxy;
		internal System.Windows.Forms.RadioButton RadioButtonManual;
		internal System.Windows.Forms.RadioButton RadioButtonAuto;
		internal System.Windows.Forms.RadioButton RadioButtonDirect;
		internal System.Windows.Forms.TabPage TabPageOther;
		internal System.Windows.Forms.CheckBox CheckBoxPCRun;
		internal System.Windows.Forms.Button ButtonApply;
		internal System.Windows.Forms.Button ButtonCancel;
		internal System.Windows.Forms.Button ButtonOK;
		internal System.Windows.Forms.CheckBox checkBoxRIKCADGM;
		
		#endregion

		#region メソッド

		public FormConfig()
		{
			InitializeComponent();
		}

		/// <summary>
		/// Runs once before the form is first shown. The Items loop must come before
		/// ComboBoxUseSoft.Text is set, because a DropDownList combo can only select text that
		/// already exists as an item.
		/// </summary>
		private void FormConfig_Load(System.Object sender, System.EventArgs e)
		{
			this.AcceptButton = ButtonOK;

			// 対応ソフト設定
			SoftContents Contents = new SoftContents();
			ComboBox CBX = ComboBoxUseSoft;
			// Adds one name per index from 0 to Count - 1; when Count is 0 the list stays empty,
			// and the saved software name cannot be selected.
			for (int count = 0; count <= Contents.Count - 1; count++)
			{
				CBX.Items.Add(SoftContents.SOFTNAME(count));
			}

			//=============================
			// 基本設定データ
			//=============================

			// プロキシ設定状態
			switch (Config.connecttype)
			{
				case (int)PROXYSET.DIRECT:
					RadioButtonDirect.Checked = true;
					break;

				case (int)PROXYSET.CUTO:
					RadioButtonAuto.Checked = true;
					break;

				case (int)PROXYSET.MANUAL:
					RadioButtonManual.Checked = true;
					break;

				case (int)PROXYSET.INTERNET:
					RadioButtonGetWebProxy.Checked = true;
					break;

				default:
					RadioButtonDirect.Checked = true;
					break;
			}

			// プロキシアドレス
			TextBoxAddress.Text = Config.padress;

			// プロキシポート
			TextBoxPort.Text = Config.pport;

			// プロキシ認証
			if (Config.preq)
			{
				CheckBoxPrxyReq.Checked = true;
			}
			else
			{
				CheckBoxPrxyReq.Checked = false;
			}

			// プロキシユーザー名
			TextBoxUser.Text = Config.pusername;

			// プロキシパスワード
			TextBoxPW.Text = Config.ppassword;


			//=============================
			// 使用ソフト設定
			//=============================
			// 使用ソフトが未登録
			if (string.IsNullOrEmpty(Config.usesoft))
			{
				LabelMsg.Visible = true;
			}
			else
			{
				LabelMsg.Visible = false;
			}

			ComboBoxUseSoft.Text = Config.usesoft;

			// 更新データのインストール先
			if (Config.installtargettype == (int)INSTTAGTTYPE.AUTO)
			{
				RadioButtonInstlTrgtAUTO.Checked = true;
			}
			if (Config.installtargettype == (int)INSTTAGTTYPE.MANUAL)
			{
				RadioButtonInstlTrgtMANUAL.Checked = true;
			}
			TextBoxInstlTrgt.Text = Config.installtargetAddress;

			// テンプレートファイルのバックアップ
			if (Config.plnbackup)
			{
				CheckBoxPlnFileBackup.Checked = true;
			}
			else
			{
				CheckBoxPlnFileBackup.Checked = false;
			}

			// 全テクスチャのインストールをリストに表示する
			if (Config.alltexture)
			{
				CheckBoxAlltexture.Checked = true;
			}
			else
			{
				CheckBoxAlltexture.Checked = false;
			}

			// 自動起動設定
			if (Config.pcrun)
			{
				CheckBoxPCRun.Checked = true;
			}
			else
			{
				CheckBoxPCRun.Checked = false;
			}

			// 自動起動設定
			if (Config.pcrun)
			{
				CheckBoxPCRun.Checked = true;
			}
			else
			{
				CheckBoxPCRun.Checked = false;
			}

            //RIKCAD環境のチェック
            if (Config.rikgmchk)
            {
                checkBoxRIKCADGM.Checked = true;
            }
            else
            {
                checkBoxRIKCADGM.Checked = false;
            }
        }

		// プロキシサーバはユーザ名・パスワードを要求するクリック
		private void CheckBoxPrxyReq_Click(object sender, System.EventArgs e)
		{
			if (CheckBoxPrxyReq.Checked)
			{
				TextBoxUser.Enabled = true;
				TextBoxPW.Enabled = true;
			}
			else
			{
				TextBoxUser.Enabled = false;
				TextBoxPW.Enabled = false;
			}
		}

		/// <summary>
		/// プロキシのラジオボタンクリック
		/// </summary>
		private void RadioButton_Click(object sender, System.EventArgs e)
		{
			// 手動設定
			if (((RadioButton)sender).Name == RadioButtonManual.Name)
			{
				TextBoxAddress.Enabled = true;
				TextBoxPort.Enabled = true;
				CheckBoxPrxyReq.Enabled = true;
				if (CheckBoxPrxyReq.Checked)
				{
					TextBoxUser.Enabled = true;
					TextBoxPW.Enabled = true;
				}
				return;
			}

			TextBoxAddress.Enabled = false;
			TextBoxPort.Enabled = false;
			CheckBoxPrxyReq.Enabled = false;
			TextBoxUser.Enabled = false;
			TextBoxPW.Enabled = false;
		}

		/// <summary>
		/// 設定画面 取消
		/// </summary>
		private void ButtonCancel_Click(object sender, System.EventArgs e)
		{
			this.Close();
		}

		/// <summary>
		/// 更新Tagetのラジオボタンクリック
		/// </summary>
		private void RadioButtonInstlTrgt_Click(object sender, System.EventArgs e)
		{
			if (((RadioButton)sender).Name == RadioButtonInstlTrgtMANUAL.Name)
			{
				TextBoxInstlTrgt.Enabled = true;
				ButtonInTagtBrows.Enabled = true;
				return;
			}

			TextBoxInstlTrgt.Enabled = false;
			ButtonInTagtBrows.Enabled = false;
		}

		/// <summary>
		/// 更新Tagetのパス参照ボタンクリック
		/// </summary>
		private void ButtonInTagtBrows_Click(object sender, System.EventArgs e)
		{
			BrowsDialog FD = new BrowsDialog();
			FD.Path = TextBoxInstlTrgt.Text;
			int ret = FD.OpenFolderBrows(false, false, "");
			if (ret == (int)BROWS.Select)
			{
				TextBoxInstlTrgt.Text = FD.Path;
			}
		}

		/// <summary>
		/// 設定画面 OK
		/// </summary>
		private void ButtonOK_Click(object sender, System.EventArgs e)
		{
			// 使用ソフトチェック
			SoftContents Contents = new SoftContents();
			if (Contents.Check(ComboBoxUseSoft.Text.Trim()) < 0)
			{
				MessageBox.Show(
					"[使用ソフト]の「" + ComboBoxUseSoft.Text + "」はインストールされていません。" + "\r\n" +
					"[使用ソフト]を再確認下さい。",
					this.Text,
					MessageBoxButtons.OK,
					MessageBoxIcon.Warning
				);
				return;
			}

			// 更新Target入力チェック
			if (RadioButtonInstlTrgtMANUAL.Checked)
			{
				if (!Directory.Exists(TextBoxInstlTrgt.Text.Trim()))
				{
					MessageBox.Show(
					"[手動設定]されているインストール先は存在しないディレクトリです。" + "\r\n" +
					"再設定して下さい。",
					this.Text,
					MessageBoxButtons.OK,
					MessageBoxIcon.Warning
				);
					return;
				}
			}
			

			//=============================
			// 基本設定データ書き込み
			//=============================
			try
			{
				// CreateSubKey opens the key or creates it under HKEY_CURRENT_USER, and using
				// disposes it. If any step throws, the message is shown and execution continues to
				// the auto-run step. Values written before the failure stay in the registry, and
				// Config fields assigned before it keep their new values.
				using (RegistryKey BasicReg = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
				{
					int value;
					
					// プロキシ設定状態
					value = (int)PROXYSET.DIRECT;
					if (RadioButtonDirect.Checked)
					{
						value = (int)PROXYSET.DIRECT;
					}
					if (RadioButtonAuto.Checked)
					{
						value = (int)PROXYSET.CUTO;
					}
					if (RadioButtonManual.Checked)
					{
						value = (int)PROXYSET.MANUAL;
					}
					if (RadioButtonGetWebProxy.Checked)
					{
						value = (int)PROXYSET.INTERNET;
					}
					BasicReg.SetValue(Config.P_CONNECTTYPE, value);
					Config.connecttype = value;

					// プロキシアドレス
					BasicReg.SetValue(Config.P_ADDRESS, TextBoxAddress.Text.Trim());
					BasicReg.SetValue(Config.P_PORT, TextBoxPort.Text.Trim());

					Config.padress = TextBoxAddress.Text.Trim();
					Config.pport = TextBoxPort.Text.Trim();

					// プロキシ認証
					value = 0;
					if (CheckBoxPrxyReq.Checked)
					{
						value = (int)PROXYREQ.OK;
						Config.preq = true;
					}
					else
					{
						value = (int)PROXYREQ.NO;
						Config.preq = false;
					}
					BasicReg.SetValue(Config.P_REQUEST, value);

					// プロキシユーザー名
					BasicReg.SetValue(Config.P_USERNAME, TextBoxUser.Text.Trim());
					// プロキシパスワード
					BasicReg.SetValue(Config.P_PASSWORD, TextBoxPW.Text.Trim());

					Config.pusername = TextBoxUser.Text.Trim();
					Config.ppassword = TextBoxPW.Text.Trim();


					//=============================
					// 使用ソフト設定データ
					//=============================

					// 使用ソフト
					BasicReg.SetValue(Config.S_USESOFT, ComboBoxUseSoft.Text.Trim());
					Config.usesoft = ComboBoxUseSoft.Text.Trim();

					// 更新データのインストール先
					if (RadioButtonInstlTrgtAUTO.Checked)
					{
						value = (int)INSTTAGTTYPE.AUTO;
					}
					if (RadioButtonInstlTrgtMANUAL.Checked)
					{
						value = (int)INSTTAGTTYPE.MANUAL;
					}
					BasicReg.SetValue(Config.S_INSTTAGTTYPE, value);
					Config.installtargettype = value;
					BasicReg.SetValue(Config.S_INSTTAGTADDRESS, TextBoxInstlTrgt.Text.Trim());
					Config.installtargetAddress = TextBoxInstlTrgt.Text.Trim();

					// テンプレートファイルのバックアップ
					if (CheckBoxPlnFileBackup.Checked == true)
					{
						value = 1;
						Config.plnbackup = true;
					}
					else
					{
						value = 0;
						Config.plnbackup = false;
					}
					BasicReg.SetValue(Config.S_PLNBACKUP, value);

					// 全テクスチャのインストールをリストに表示する
					if (CheckBoxAlltexture .Checked == true)
					{
						Config.alltexture = true;
					}
					else
					{
						Config.alltexture = false;
					}
					value = Config.alltexture ? 1 : 0;
					BasicReg.SetValue(Config.S_ALLTEXTURE, value);

                    //update時にRIKCAD最新環境のチェックをするか
                    if (checkBoxRIKCADGM.Checked == true)
                    {
                        value = 1;
                        Config.rikgmchk = true;
                    }
                    else
                    {
                        value = 2;
                        Config.rikgmchk = false;
                    }
                    BasicReg.SetValue(Config.NORMELOR_GMCHK, value);
                }
            }
			catch (Exception ex)
			{
				MessageBox.Show(
					ex.Message,
					this.Text,
					MessageBoxButtons.OK,
					MessageBoxIcon.Error
				);
			}

			// 自動起動設定
			try
			{
				AutoRunReg AR = new AutoRunReg();
				if (CheckBoxPCRun.Checked)
				{
					Config.pcrun = true;
					AR.Create();
				}
				else
				{
					Config.pcrun = false;
					AR.Delete();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(
					ex.Message,
					"エラー",
					MessageBoxButtons.OK,
					MessageBoxIcon.Error
				);
			}

			// The sender is compared by Name, so the form closes only when ButtonOK raised the
			// event.
			if (((Button)sender).Name == ButtonOK.Name)
			{
				this.Close();
			}
		}

		/// <summary>
		/// Disposes the designer components container when disposing is true, then lets the base
		/// Form release its controls.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}
		
		#endregion

		#region Windows フォーム デザイナーで生成されたコード

		/// <summary>
		/// Builds all controls and wires their events. The proxy radios use CheckedChanged, while
		/// the install-target radios, the sign-in checkbox and the OK, Cancel and browse buttons
		/// use Click. The designer defaults are Direct proxy, Auto install target and startup check
		/// on.
		/// </summary>
		private void InitializeComponent()
		{
			this.CheckBoxPrxyReq = new System.Windows.Forms.CheckBox();
			this.TabControl = new System.Windows.Forms.TabControl();
			this.TabPageBasic = new System.Windows.Forms.TabPage();
			this.LabelMsg = new System.Windows.Forms.Label();
			this.GroupBox5 = new System.Windows.Forms.GroupBox();
			this.checkBoxRIKCADGM = new System.Windows.Forms.CheckBox();
			this.Label5 = new System.Windows.Forms.Label();
			this.CheckBoxAlltexture = new System.Windows.Forms.CheckBox();
			this.CheckBoxPlnFileBackup = new System.Windows.Forms.CheckBox();
			this.ComboBoxUseSoft = new System.Windows.Forms.ComboBox();
			this.labelSoft = new System.Windows.Forms.Label();
			this.GroupBox3 = new System.Windows.Forms.GroupBox();
			this.ButtonInTagtBrows = new System.Windows.Forms.Button();
			this.TextBoxInstlTrgt = new System.Windows.Forms.TextBox();
			this.RadioButtonInstlTrgtMANUAL = new System.Windows.Forms.RadioButton();
			this.RadioButtonInstlTrgtAUTO = new System.Windows.Forms.RadioButton();
			this.TabPageProxy = new System.Windows.Forms.TabPage();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.TextBoxPW = new System.Windows.Forms.TextBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.TextBoxUser = new System.Windows.Forms.TextBox();
			this.Label3 = new System.Windows.Forms.Label();
			this.TextBoxPort = new System.Windows.Forms.TextBox();
			this.TextBoxAddress = new System.Windows.Forms.TextBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.RadioButtonGetWebProxy = new System.Windows.Forms.RadioButton();
			this.RadioButtonManual = new System.Windows.Forms.RadioButton();
			this.RadioButtonAuto = new System.Windows.Forms.RadioButton();
			this.RadioButtonDirect = new System.Windows.Forms.RadioButton();
			this.TabPageOther = new System.Windows.Forms.TabPage();
			this.CheckBoxPCRun = new System.Windows.Forms.CheckBox();
			this.ButtonApply = new System.Windows.Forms.Button();
			this.ButtonCancel = new System.Windows.Forms.Button();
			this.ButtonOK = new System.Windows.Forms.Button();
			this.TabControl.SuspendLayout();
			this.TabPageBasic.SuspendLayout();
			this.GroupBox5.SuspendLayout();
			this.GroupBox3.SuspendLayout();
			this.TabPageProxy.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.TabPageOther.SuspendLayout();
			this.SuspendLayout();
			// 
			// CheckBoxPrxyReq
			// 
			this.CheckBoxPrxyReq.AutoSize = true;
			this.CheckBoxPrxyReq.Location = new System.Drawing.Point(109, 59);
			this.CheckBoxPrxyReq.Margin = new System.Windows.Forms.Padding(4);
			this.CheckBoxPrxyReq.Name = "CheckBoxPrxyReq";
			this.CheckBoxPrxyReq.Size = new System.Drawing.Size(303, 22);
			this.CheckBoxPrxyReq.TabIndex = 8;
			this.CheckBoxPrxyReq.Text = "プロキシサーバはユーザ名・パスワードを要求する";
			this.CheckBoxPrxyReq.UseVisualStyleBackColor = true;
			this.CheckBoxPrxyReq.Click += new System.EventHandler(this.CheckBoxPrxyReq_Click);
			// 
			// TabControl
			// 
			this.TabControl.Controls.Add(this.TabPageBasic);
			this.TabControl.Controls.Add(this.TabPageProxy);
			this.TabControl.Controls.Add(this.TabPageOther);
			this.TabControl.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.TabControl.Location = new System.Drawing.Point(11, 5);
			this.TabControl.Margin = new System.Windows.Forms.Padding(4);
			this.TabControl.Name = "TabControl";
			this.TabControl.Padding = new System.Drawing.Point(15, 6);
			this.TabControl.SelectedIndex = 0;
			this.TabControl.Size = new System.Drawing.Size(543, 476);
			this.TabControl.TabIndex = 17;
			// 
			// TabPageBasic
			// 
			this.TabPageBasic.Controls.Add(this.LabelMsg);
			this.TabPageBasic.Controls.Add(this.GroupBox5);
			this.TabPageBasic.Controls.Add(this.ComboBoxUseSoft);
			this.TabPageBasic.Controls.Add(this.labelSoft);
			this.TabPageBasic.Controls.Add(this.GroupBox3);
			this.TabPageBasic.Location = new System.Drawing.Point(4, 33);
			this.TabPageBasic.Margin = new System.Windows.Forms.Padding(4);
			this.TabPageBasic.Name = "TabPageBasic";
			this.TabPageBasic.Size = new System.Drawing.Size(535, 439);
			this.TabPageBasic.TabIndex = 2;
			this.TabPageBasic.Text = "自動更新の設定";
			this.TabPageBasic.UseVisualStyleBackColor = true;
			// 
			// LabelMsg
			// 
			this.LabelMsg.AutoSize = true;
			this.LabelMsg.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.LabelMsg.ForeColor = System.Drawing.Color.Red;
			this.LabelMsg.Location = new System.Drawing.Point(24, 11);
			this.LabelMsg.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.LabelMsg.Name = "LabelMsg";
			this.LabelMsg.Size = new System.Drawing.Size(344, 18);
			this.LabelMsg.TabIndex = 11;
			this.LabelMsg.Text = "自動更新先に設定する使用ソフトウェアを選択してください。";
			this.LabelMsg.Visible = false;
			// 
			// GroupBox5
			// 
			this.GroupBox5.Controls.Add(this.checkBoxRIKCADGM);
			this.GroupBox5.Controls.Add(this.Label5);
			this.GroupBox5.Controls.Add(this.CheckBoxAlltexture);
			this.GroupBox5.Controls.Add(this.CheckBoxPlnFileBackup);
			this.GroupBox5.Location = new System.Drawing.Point(13, 274);
			this.GroupBox5.Margin = new System.Windows.Forms.Padding(4);
			this.GroupBox5.Name = "GroupBox5";
			this.GroupBox5.Padding = new System.Windows.Forms.Padding(4);
			this.GroupBox5.Size = new System.Drawing.Size(499, 134);
			this.GroupBox5.TabIndex = 10;
			this.GroupBox5.TabStop = false;
			this.GroupBox5.Text = "その他";
			// 
			// checkBoxRIKCADGM
			// 
			this.checkBoxRIKCADGM.AutoSize = true;
			this.checkBoxRIKCADGM.Location = new System.Drawing.Point(19, 103);
			this.checkBoxRIKCADGM.Margin = new System.Windows.Forms.Padding(4);
			this.checkBoxRIKCADGM.Name = "checkBoxRIKCADGM";
			this.checkBoxRIKCADGM.Size = new System.Drawing.Size(431, 22);
			this.checkBoxRIKCADGM.TabIndex = 4;
			this.checkBoxRIKCADGM.Text = "自動更新の[最新データのチェック]時に、RIKCAD最新環境をチェックする";
			this.checkBoxRIKCADGM.UseVisualStyleBackColor = true;
			// 
			// Label5
			// 
			this.Label5.AutoSize = true;
			this.Label5.Location = new System.Drawing.Point(16, 25);
			this.Label5.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(222, 18);
			this.Label5.TabIndex = 3;
			this.Label5.Text = "※使用ソフトがRIKCADのみ有効です。";
			// 
			// CheckBoxAlltexture
			// 
			this.CheckBoxAlltexture.AutoSize = true;
			this.CheckBoxAlltexture.Location = new System.Drawing.Point(19, 76);
			this.CheckBoxAlltexture.Margin = new System.Windows.Forms.Padding(4);
			this.CheckBoxAlltexture.Name = "CheckBoxAlltexture";
			this.CheckBoxAlltexture.Size = new System.Drawing.Size(291, 22);
			this.CheckBoxAlltexture.TabIndex = 2;
			this.CheckBoxAlltexture.Text = "全テクスチャのインストールをリストに表示する";
			this.CheckBoxAlltexture.UseVisualStyleBackColor = true;
			// 
			// CheckBoxPlnFileBackup
			// 
			this.CheckBoxPlnFileBackup.AutoSize = true;
			this.CheckBoxPlnFileBackup.Location = new System.Drawing.Point(19, 49);
			this.CheckBoxPlnFileBackup.Margin = new System.Windows.Forms.Padding(4);
			this.CheckBoxPlnFileBackup.Name = "CheckBoxPlnFileBackup";
			this.CheckBoxPlnFileBackup.Size = new System.Drawing.Size(315, 22);
			this.CheckBoxPlnFileBackup.TabIndex = 0;
			this.CheckBoxPlnFileBackup.Text = "テンプレートファイルを更新時にバックアップを取る";
			this.CheckBoxPlnFileBackup.UseVisualStyleBackColor = true;
			// 
			// ComboBoxUseSoft
			// 
			this.ComboBoxUseSoft.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.ComboBoxUseSoft.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.ComboBoxUseSoft.FormattingEnabled = true;
			this.ComboBoxUseSoft.Location = new System.Drawing.Point(148, 37);
			this.ComboBoxUseSoft.Margin = new System.Windows.Forms.Padding(4);
			this.ComboBoxUseSoft.Name = "ComboBoxUseSoft";
			this.ComboBoxUseSoft.Size = new System.Drawing.Size(271, 26);
			this.ComboBoxUseSoft.TabIndex = 9;
			// 
			// labelSoft
			// 
			this.labelSoft.AutoSize = true;
			this.labelSoft.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.labelSoft.Location = new System.Drawing.Point(24, 41);
			this.labelSoft.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.labelSoft.Name = "labelSoft";
			this.labelSoft.Size = new System.Drawing.Size(104, 18);
			this.labelSoft.TabIndex = 8;
			this.labelSoft.Text = "使用ソフトウェア";
			// 
			// GroupBox3
			// 
			this.GroupBox3.Controls.Add(this.ButtonInTagtBrows);
			this.GroupBox3.Controls.Add(this.TextBoxInstlTrgt);
			this.GroupBox3.Controls.Add(this.RadioButtonInstlTrgtMANUAL);
			this.GroupBox3.Controls.Add(this.RadioButtonInstlTrgtAUTO);
			this.GroupBox3.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.GroupBox3.Location = new System.Drawing.Point(13, 78);
			this.GroupBox3.Margin = new System.Windows.Forms.Padding(4);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Padding = new System.Windows.Forms.Padding(4);
			this.GroupBox3.Size = new System.Drawing.Size(499, 162);
			this.GroupBox3.TabIndex = 2;
			this.GroupBox3.TabStop = false;
			this.GroupBox3.Text = "更新データのインストール先";
			// 
			// ButtonInTagtBrows
			// 
			this.ButtonInTagtBrows.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.ButtonInTagtBrows.Location = new System.Drawing.Point(369, 122);
			this.ButtonInTagtBrows.Margin = new System.Windows.Forms.Padding(4);
			this.ButtonInTagtBrows.Name = "ButtonInTagtBrows";
			this.ButtonInTagtBrows.Size = new System.Drawing.Size(111, 29);
			this.ButtonInTagtBrows.TabIndex = 3;
			this.ButtonInTagtBrows.Text = "参照";
			this.ButtonInTagtBrows.UseVisualStyleBackColor = true;
			this.ButtonInTagtBrows.Click += new System.EventHandler(this.ButtonInTagtBrows_Click);
			// 
			// TextBoxInstlTrgt
			// 
			this.TextBoxInstlTrgt.Location = new System.Drawing.Point(23, 88);
			this.TextBoxInstlTrgt.Margin = new System.Windows.Forms.Padding(4);
			this.TextBoxInstlTrgt.Name = "TextBoxInstlTrgt";
			this.TextBoxInstlTrgt.Size = new System.Drawing.Size(456, 25);
			this.TextBoxInstlTrgt.TabIndex = 2;
			// 
			// RadioButtonInstlTrgtMANUAL
			// 
			this.RadioButtonInstlTrgtMANUAL.AutoSize = true;
			this.RadioButtonInstlTrgtMANUAL.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonInstlTrgtMANUAL.Location = new System.Drawing.Point(24, 60);
			this.RadioButtonInstlTrgtMANUAL.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonInstlTrgtMANUAL.Name = "RadioButtonInstlTrgtMANUAL";
			this.RadioButtonInstlTrgtMANUAL.Size = new System.Drawing.Size(110, 22);
			this.RadioButtonInstlTrgtMANUAL.TabIndex = 1;
			this.RadioButtonInstlTrgtMANUAL.TabStop = true;
			this.RadioButtonInstlTrgtMANUAL.Text = "手動で設定する";
			this.RadioButtonInstlTrgtMANUAL.UseVisualStyleBackColor = true;
			this.RadioButtonInstlTrgtMANUAL.Click += new System.EventHandler(this.RadioButtonInstlTrgt_Click);
			// 
			// RadioButtonInstlTrgtAUTO
			// 
			this.RadioButtonInstlTrgtAUTO.AutoSize = true;
			this.RadioButtonInstlTrgtAUTO.Checked = true;
			this.RadioButtonInstlTrgtAUTO.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonInstlTrgtAUTO.Location = new System.Drawing.Point(24, 32);
			this.RadioButtonInstlTrgtAUTO.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonInstlTrgtAUTO.Name = "RadioButtonInstlTrgtAUTO";
			this.RadioButtonInstlTrgtAUTO.Size = new System.Drawing.Size(114, 22);
			this.RadioButtonInstlTrgtAUTO.TabIndex = 0;
			this.RadioButtonInstlTrgtAUTO.TabStop = true;
			this.RadioButtonInstlTrgtAUTO.Text = "自動検出 ※推奨";
			this.RadioButtonInstlTrgtAUTO.UseVisualStyleBackColor = true;
			this.RadioButtonInstlTrgtAUTO.Click += new System.EventHandler(this.RadioButtonInstlTrgt_Click);
			// 
			// TabPageProxy
			// 
			this.TabPageProxy.Controls.Add(this.GroupBox2);
			this.TabPageProxy.Controls.Add(this.GroupBox1);
			this.TabPageProxy.Location = new System.Drawing.Point(4, 33);
			this.TabPageProxy.Margin = new System.Windows.Forms.Padding(4);
			this.TabPageProxy.Name = "TabPageProxy";
			this.TabPageProxy.Padding = new System.Windows.Forms.Padding(4);
			this.TabPageProxy.Size = new System.Drawing.Size(535, 439);
			this.TabPageProxy.TabIndex = 1;
			this.TabPageProxy.Text = "インターネットの設定";
			this.TabPageProxy.UseVisualStyleBackColor = true;
			// 
			// GroupBox2
			// 
			this.GroupBox2.Controls.Add(this.CheckBoxPrxyReq);
			this.GroupBox2.Controls.Add(this.TextBoxPW);
			this.GroupBox2.Controls.Add(this.Label4);
			this.GroupBox2.Controls.Add(this.TextBoxUser);
			this.GroupBox2.Controls.Add(this.Label3);
			this.GroupBox2.Controls.Add(this.TextBoxPort);
			this.GroupBox2.Controls.Add(this.TextBoxAddress);
			this.GroupBox2.Controls.Add(this.Label2);
			this.GroupBox2.Controls.Add(this.Label1);
			this.GroupBox2.Location = new System.Drawing.Point(12, 222);
			this.GroupBox2.Margin = new System.Windows.Forms.Padding(4);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Padding = new System.Windows.Forms.Padding(4);
			this.GroupBox2.Size = new System.Drawing.Size(505, 185);
			this.GroupBox2.TabIndex = 7;
			this.GroupBox2.TabStop = false;
			this.GroupBox2.Text = "認証";
			// 
			// TextBoxPW
			// 
			this.TextBoxPW.Location = new System.Drawing.Point(109, 128);
			this.TextBoxPW.Margin = new System.Windows.Forms.Padding(4);
			this.TextBoxPW.Name = "TextBoxPW";
			this.TextBoxPW.PasswordChar = '*';
			this.TextBoxPW.Size = new System.Drawing.Size(241, 25);
			this.TextBoxPW.TabIndex = 7;
			// 
			// Label4
			// 
			this.Label4.Location = new System.Drawing.Point(28, 131);
			this.Label4.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(69, 15);
			this.Label4.TabIndex = 6;
			this.Label4.Text = "パスワード";
			this.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// TextBoxUser
			// 
			this.TextBoxUser.Location = new System.Drawing.Point(109, 90);
			this.TextBoxUser.Margin = new System.Windows.Forms.Padding(4);
			this.TextBoxUser.Name = "TextBoxUser";
			this.TextBoxUser.Size = new System.Drawing.Size(241, 25);
			this.TextBoxUser.TabIndex = 5;
			// 
			// Label3
			// 
			this.Label3.Location = new System.Drawing.Point(35, 94);
			this.Label3.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(63, 15);
			this.Label3.TabIndex = 4;
			this.Label3.Text = "ユーザ名";
			this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// TextBoxPort
			// 
			this.TextBoxPort.Location = new System.Drawing.Point(420, 24);
			this.TextBoxPort.Margin = new System.Windows.Forms.Padding(4);
			this.TextBoxPort.Name = "TextBoxPort";
			this.TextBoxPort.Size = new System.Drawing.Size(60, 25);
			this.TextBoxPort.TabIndex = 3;
			// 
			// TextBoxAddress
			// 
			this.TextBoxAddress.Location = new System.Drawing.Point(109, 24);
			this.TextBoxAddress.Margin = new System.Windows.Forms.Padding(4);
			this.TextBoxAddress.Name = "TextBoxAddress";
			this.TextBoxAddress.Size = new System.Drawing.Size(241, 25);
			this.TextBoxAddress.TabIndex = 2;
			// 
			// Label2
			// 
			this.Label2.AutoSize = true;
			this.Label2.Location = new System.Drawing.Point(360, 28);
			this.Label2.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(56, 18);
			this.Label2.TabIndex = 1;
			this.Label2.Text = "ポート：";
			// 
			// Label1
			// 
			this.Label1.Location = new System.Drawing.Point(8, 28);
			this.Label1.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(90, 18);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "アドレス";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// GroupBox1
			// 
			this.GroupBox1.Controls.Add(this.RadioButtonGetWebProxy);
			this.GroupBox1.Controls.Add(this.RadioButtonManual);
			this.GroupBox1.Controls.Add(this.RadioButtonAuto);
			this.GroupBox1.Controls.Add(this.RadioButtonDirect);
			this.GroupBox1.Location = new System.Drawing.Point(8, 16);
			this.GroupBox1.Margin = new System.Windows.Forms.Padding(4);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Padding = new System.Windows.Forms.Padding(4);
			this.GroupBox1.Size = new System.Drawing.Size(505, 182);
			this.GroupBox1.TabIndex = 6;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "プロキシ";
			// 
			// RadioButtonGetWebProxy
			// 
			this.RadioButtonGetWebProxy.AutoSize = true;
			this.RadioButtonGetWebProxy.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonGetWebProxy.Location = new System.Drawing.Point(27, 101);
			this.RadioButtonGetWebProxy.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonGetWebProxy.Name = "RadioButtonGetWebProxy";
			this.RadioButtonGetWebProxy.Size = new System.Drawing.Size(276, 22);
			this.RadioButtonGetWebProxy.TabIndex = 6;
			this.RadioButtonGetWebProxy.TabStop = true;
			this.RadioButtonGetWebProxy.Text = "自動検出(インターネットオプションから取得)";
			this.RadioButtonGetWebProxy.UseVisualStyleBackColor = true;
			this.RadioButtonGetWebProxy.CheckedChanged += new System.EventHandler(this.RadioButton_Click);
			// 
			// RadioButtonManual
			// 
			this.RadioButtonManual.AutoSize = true;
			this.RadioButtonManual.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonManual.Location = new System.Drawing.Point(27, 136);
			this.RadioButtonManual.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonManual.Name = "RadioButtonManual";
			this.RadioButtonManual.Size = new System.Drawing.Size(170, 22);
			this.RadioButtonManual.TabIndex = 5;
			this.RadioButtonManual.TabStop = true;
			this.RadioButtonManual.Text = "プロキシを手動で設定する";
			this.RadioButtonManual.UseVisualStyleBackColor = true;
			this.RadioButtonManual.CheckedChanged += new System.EventHandler(this.RadioButton_Click);
			// 
			// RadioButtonAuto
			// 
			this.RadioButtonAuto.AutoSize = true;
			this.RadioButtonAuto.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonAuto.Location = new System.Drawing.Point(27, 66);
			this.RadioButtonAuto.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonAuto.Name = "RadioButtonAuto";
			this.RadioButtonAuto.Size = new System.Drawing.Size(228, 22);
			this.RadioButtonAuto.TabIndex = 4;
			this.RadioButtonAuto.TabStop = true;
			this.RadioButtonAuto.Text = "自動検出(デフォルトプロキシを取得)";
			this.RadioButtonAuto.UseVisualStyleBackColor = true;
			this.RadioButtonAuto.CheckedChanged += new System.EventHandler(this.RadioButton_Click);
			// 
			// RadioButtonDirect
			// 
			this.RadioButtonDirect.AutoSize = true;
			this.RadioButtonDirect.Checked = true;
			this.RadioButtonDirect.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.RadioButtonDirect.Location = new System.Drawing.Point(27, 31);
			this.RadioButtonDirect.Margin = new System.Windows.Forms.Padding(4);
			this.RadioButtonDirect.Name = "RadioButtonDirect";
			this.RadioButtonDirect.Size = new System.Drawing.Size(180, 22);
			this.RadioButtonDirect.TabIndex = 3;
			this.RadioButtonDirect.TabStop = true;
			this.RadioButtonDirect.Text = "プロキシ無し(直接接続する)";
			this.RadioButtonDirect.UseVisualStyleBackColor = true;
			this.RadioButtonDirect.CheckedChanged += new System.EventHandler(this.RadioButton_Click);
			// 
			// TabPageOther
			// 
			this.TabPageOther.Controls.Add(this.CheckBoxPCRun);
			this.TabPageOther.Location = new System.Drawing.Point(4, 33);
			this.TabPageOther.Margin = new System.Windows.Forms.Padding(4);
			this.TabPageOther.Name = "TabPageOther";
			this.TabPageOther.Padding = new System.Windows.Forms.Padding(4);
			this.TabPageOther.Size = new System.Drawing.Size(535, 439);
			this.TabPageOther.TabIndex = 0;
			this.TabPageOther.Text = "その他";
			this.TabPageOther.UseVisualStyleBackColor = true;
			// 
			// CheckBoxPCRun
			// 
			this.CheckBoxPCRun.AutoSize = true;
			this.CheckBoxPCRun.BackColor = System.Drawing.Color.Transparent;
			this.CheckBoxPCRun.Checked = true;
			this.CheckBoxPCRun.CheckState = System.Windows.Forms.CheckState.Checked;
			this.CheckBoxPCRun.Location = new System.Drawing.Point(23, 40);
			this.CheckBoxPCRun.Margin = new System.Windows.Forms.Padding(4);
			this.CheckBoxPCRun.Name = "CheckBoxPCRun";
			this.CheckBoxPCRun.Size = new System.Drawing.Size(339, 22);
			this.CheckBoxPCRun.TabIndex = 7;
			this.CheckBoxPCRun.Text = "コンピュータの起動時に最新バージョンのチェックをする";
			this.CheckBoxPCRun.UseVisualStyleBackColor = false;
			// 
			// ButtonApply
			// 
			this.ButtonApply.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.ButtonApply.Location = new System.Drawing.Point(11, 486);
			this.ButtonApply.Margin = new System.Windows.Forms.Padding(4);
			this.ButtonApply.Name = "ButtonApply";
			this.ButtonApply.Size = new System.Drawing.Size(120, 29);
			this.ButtonApply.TabIndex = 16;
			this.ButtonApply.Text = "適用";
			this.ButtonApply.UseVisualStyleBackColor = true;
			this.ButtonApply.Visible = false;
			// 
			// ButtonCancel
			// 
			this.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.ButtonCancel.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.ButtonCancel.Location = new System.Drawing.Point(429, 486);
			this.ButtonCancel.Margin = new System.Windows.Forms.Padding(4);
			this.ButtonCancel.Name = "ButtonCancel";
			this.ButtonCancel.Size = new System.Drawing.Size(120, 29);
			this.ButtonCancel.TabIndex = 15;
			this.ButtonCancel.Text = "キャンセル";
			this.ButtonCancel.UseVisualStyleBackColor = true;
			this.ButtonCancel.Click += new System.EventHandler(this.ButtonCancel_Click);
			// 
			// ButtonOK
			// 
			this.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.ButtonOK.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.ButtonOK.Location = new System.Drawing.Point(301, 486);
			this.ButtonOK.Margin = new System.Windows.Forms.Padding(4);
			this.ButtonOK.Name = "ButtonOK";
			this.ButtonOK.Size = new System.Drawing.Size(120, 29);
			this.ButtonOK.TabIndex = 14;
			this.ButtonOK.Text = "OK";
			this.ButtonOK.UseVisualStyleBackColor = true;
			this.ButtonOK.Click += new System.EventHandler(this.ButtonOK_Click);
			// 
			// FormConfig
			// 
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new System.Drawing.Size(564, 522);
			this.Controls.Add(this.TabControl);
			this.Controls.Add(this.ButtonApply);
			this.Controls.Add(this.ButtonCancel);
			this.Controls.Add(this.ButtonOK);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormConfig";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "RIKコンシェルの設定";
			this.Load += new System.EventHandler(this.FormConfig_Load);
			this.TabControl.ResumeLayout(false);
			this.TabPageBasic.ResumeLayout(false);
			this.TabPageBasic.PerformLayout();
			this.GroupBox5.ResumeLayout(false);
			this.GroupBox5.PerformLayout();
			this.GroupBox3.ResumeLayout(false);
			this.GroupBox3.PerformLayout();
			this.TabPageProxy.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.GroupBox2.PerformLayout();
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox1.PerformLayout();
			this.TabPageOther.ResumeLayout(false);
			this.TabPageOther.PerformLayout();
			this.ResumeLayout(false);
		}

		#endregion
	}
}
