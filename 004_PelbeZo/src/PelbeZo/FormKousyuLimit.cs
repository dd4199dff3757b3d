/*
 * Shows how many days remain until a deadline, with fixed explanatory text and contact numbers.
 * The caller sets zanday before showing the form. The Load handler then builds the heading from
 * it, replacing the sample text set at design time.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace PelbeZo
{
    public class FormKousyuLimit : Form
    {
        private string _zanday;

        private IContainer components;

        private Label label_kigen;

        private Label label2;

        private Label label3;

        private Label label4;

        private Label label5;

        private Button button_close;
        private Label label1;
        public string zanday
        {
            get { return _zanday; }
            set { _zanday = value; }
        }

        public FormKousyuLimit()
        {
            InitializeComponent();
        }

        private void button_close_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void FormKousyuLimit_Load(object sender, EventArgs e)
        {
            // zanday is inserted as given and never parsed. If it is null, string concatenation
            // treats it as empty, so the sentence appears with no number.
            label_kigen.Text = "講習受講期限まであと" + _zanday + "日です。";
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            label_kigen = new Label();
            label2 = new Label();
            label3 = new Label();
            label4 = new Label();
            label5 = new Label();
            button_close = new Button();
            label1 = new Label();
            SuspendLayout();
            //
            //label_kigen
            //
            label_kigen.AutoSize = true;
            label_kigen.Font = new Font("メイリオ", 12.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label_kigen.Location = new Point(25, 21);
            label_kigen.Name = "label_kigen";
            label_kigen.Size = new Size(238, 24);
            label_kigen.TabIndex = 0;
            label_kigen.Text = "講習受講期限まであと30日です";
            //
            //label2
            //
            label2.AutoSize = true;
            label2.Font = new Font("メイリオ", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label2.Location = new Point(25, 55);
            label2.Name = "label2";
            label2.Size = new Size(594, 20);
            label2.TabIndex = 1;
            label2.Text = "受講をご希望のお客様はお手数ではございますが、下記最寄りの営業所までお問い合わせください。\r\n";
            //
            //label3
            //
            label3.AutoSize = true;
            label3.Font = new Font("メイリオ", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label3.Location = new Point(26, 182);
            label3.Name = "label3";
            label3.Size = new Size(540, 68);
            label3.TabIndex = 2;
            label3.Text =
                "◆講習受講期限とは？\r\nRIKCAD及び弊社サービスの「各種講習」及び「出張インストール」には、ご購入日より3年間の利用期限を\r\n設けさせていただいております。講習購入履歴の有効期限をご確認の上、期限内に受講いただけますようお\r\n願い致します。期限を過ぎて受講される際には、別途費用を頂戴しておりますのでご了承くださいませ。\r\n";
            //
            //label4
            //
            label4.AutoSize = true;
            label4.Font = new Font("メイリオ", 12.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label4.Location = new Point(34, 88);
            label4.Name = "label4";
            label4.Size = new Size(172, 48);
            label4.TabIndex = 3;
            label4.Text = "仙台：000-000-0001\r\n大阪：000-000-0002";
            //
            //label5
            //
            label5.AutoSize = true;
            label5.Font = new Font("メイリオ", 12.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label5.Location = new Point(245, 88);
            label5.Name = "label5";
            label5.Size = new Size(172, 48);
            label5.TabIndex = 4;
            label5.Text = "東京：000-000-0003\r\n広島：000-000-0004";
            //
            //button_close
            //
            button_close.Location = new Point(462, 150);
            button_close.Name = "button_close";
            button_close.Size = new Size(166, 29);
            button_close.TabIndex = 5;
            button_close.Text = "閉じる";
            button_close.UseVisualStyleBackColor = true;

            button_close.Click += button_close_Click;
            //
            //label1
            //
            label1.AutoSize = true;
            label1.Font = new Font("メイリオ", 12.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            label1.Location = new Point(440, 88);
            label1.Name = "label1";
            label1.Size = new Size(188, 48);
            label1.TabIndex = 6;
            label1.Text = "名古屋：000-000-0005\r\n福岡：000-000-0006";
            //
            //FormKousyuLimit
            //
            AutoScaleDimensions = new SizeF(7.0f, 18.0f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(663, 264);
            Controls.Add(label1);
            Controls.Add(button_close);
            Controls.Add(label5);
            Controls.Add(label4);
            Controls.Add(label3);
            Controls.Add(label2);
            Controls.Add(label_kigen);
            Font = new Font("メイリオ", 9, FontStyle.Regular, GraphicsUnit.Point, 128);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            Margin = new Padding(3, 4, 3, 4);
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "FormKousyuLimit";
            ShowIcon = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = "講習期限切れのご案内";

            Load += FormKousyuLimit_Load;
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
