/*
 * Shows one work's image full screen and lets the viewer step through the whole list of works. The
 * caller sets pictureindex, allworksu, workid and sample_flg before showing the form, and reads
 * pageno after it closes. Load sets up the sample overlay and the arrows, and Shown starts the
 * first image load. LoadCompleted resizes and centres the picture box once the image arrives.
 * Stepping changes _pictureindex, takes the next ID from FormWorkThumbnail.workid and refreshes
 * the arrows, so the index is the shared state behind navigation, arrow visibility and the page
 * reported on close.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;

namespace PelbeZo
{
    public partial class FormWorkDetail : Form
    {
        #region プロパティ
        /// <summary>
        /// ページ番号
        /// </summary>
        private int _pageno;
        /// <summary>
        /// Written only by CloseForm, so it is meaningful only after the form has closed.
        /// </summary>
        public int pageno
        {
            get
            {
                return _pageno;
            }

            set
            {
                _pageno = value;
            }
        }

        /// <summary>
        /// 全件中のindex
        /// </summary>
        private int _pictureindex;
        /// <summary>
        /// Zero-based position in the full list; it also indexes FormWorkThumbnail.workid when
        /// stepping.
        /// </summary>
        public int pictureindex
        {
            get
            {
                return _pictureindex;
            }

            set
            {
                _pictureindex = value;
            }
        }

        /// <summary>
        /// 全件数
        /// </summary>
        private int _allworksu;
        /// <summary>
        /// Total count; the next arrow hides when pictureindex reaches allworksu - 1.
        /// </summary>
        public int allworksu
        {
            get
            {
                return _allworksu;
            }

            set
            {
                _allworksu = value;
            }
        }

        /// <summary>
        /// ワークID
        /// </summary>
        private string _workid;
        /// <summary>
        /// Used only for the first image; stepping does not update it.
        /// </summary>
        public string workid
        {
            get
            {
                return _workid;
            }

            set
            {
                _workid = value;
            }
        }

        /// <summary>
        /// サンプル表示フラグ
        /// </summary>
        private bool _sample_flg;
        /// <summary>
        /// Read once in Load, so changing it after the form has loaded has no effect.
        /// </summary>
        public bool sample_flg
        {
            get
            {
                return _sample_flg;
            }

            set
            {
                _sample_flg = value;
            }
        }
        #endregion

        public FormWorkDetail()
        {
            InitializeComponent();
        }

        private void FormWorkDetail_Load(object sender, EventArgs e)
        {
            FormBorderStyle = FormBorderStyle.None;
            WindowState = FormWindowState.Maximized;

            // Making the label a child of the picture box lets its transparent background show the
            // image instead of the form.
            pictureBox_image.Controls.Add(this.label_sample);
            // Converts from form to picture box coordinates, e.g. label (209,254) minus box
            // (202,158) gives (7,96).
            label_sample.Top = label_sample.Top - pictureBox_image.Top;
            label_sample.Left = label_sample.Left - pictureBox_image.Left;

            if (_sample_flg)
            {
                label_sample.Visible = true;
            }
            else
            {
                label_sample.Visible = false;
            }

            backnext_visible();
        }

        private void FormWorkDetail_Shown(object sender, EventArgs e)
        {
            LoadWorkImage(_workid);
        }

        private void LoadWorkImage(string wid)
        {
            pictureBox_image.LoadCompleted += new AsyncCompletedEventHandler(pictureBox_LoadCompleted);
            pictureBox_image.ImageLocation = "";

            // Plain concatenation, so wid must already end with a path separator, e.g. "w1/" gives
            // "w1/image/work01_n.jpg".
            string img = wid + "image/work01_n.jpg";
            pictureBox_image.Visible = true;
            pictureBox_image.WaitOnLoad = false;
            // Returns at once; sizing happens in pictureBox_LoadCompleted.
            pictureBox_image.LoadAsync(img);
        }

        private void pictureBox_LoadCompleted(object sender, AsyncCompletedEventArgs e)
        {
            try
            {
                // A cancelled or failed load leaves the box at its previous size and place.
                if (e.Cancelled == false && e.Error == null)
                {
                    // AutoSize makes the box take the image's own size, so the width and height
                    // read next are the image's pixel dimensions.
                    pictureBox_image.SizeMode = PictureBoxSizeMode.AutoSize;
                    int iScreenWidth = Screen.GetBounds(this).Width;
                    int iScreenHeight = Screen.GetBounds(this).Height - 60;
                    int iWidth = pictureBox_image.Width;
                    int iHeight = pictureBox_image.Height;
                    int iWidthR = 0;
                    int iHeightR = 0;

                    // An image shorter than half the usable height is stretched to full height,
                    // capped at screen width. With a 1920x1080 screen (usable 1020), an 800x400
                    // image would be 2040 wide, so it becomes 1920x960.
                    if (iHeight * 2 < iScreenHeight)
                    {
                        iHeightR = iScreenHeight;
                        if (iWidth * (1.0d * iHeightR / iHeight) < iScreenWidth)
                        {
                            iWidthR = (int)(iWidth * (1.0d * iHeightR / iHeight));
                        }
                        else
                        {
                            iWidthR = iScreenWidth;
                            iHeightR = (int)(iHeight * (1.0d * iWidthR / iWidth));
                        }
                    }
                    else
                    {
                        // Otherwise the height is doubled and the width too if that fits. A
                        // 1000x900 image gives 2000 ≥ 1920, so it becomes 1111x1000.
                        iHeightR = iHeight * 2;
                        if (iWidth * 2 < iScreenWidth)
                        {
                            iWidthR = iWidth * 2;
                        }
                        else
                        {
                            iHeightR = iScreenHeight - 20;
                            iWidthR = (int)(iWidth * (1.0d * iHeightR / iHeight));
                        }
                    }

                    pictureBox_image.SizeMode = PictureBoxSizeMode.StretchImage;
                    pictureBox_image.Width = iWidthR;
                    pictureBox_image.Height = iHeightR;
                    // Adding 30 back to the height less 60 centres the box vertically on the whole
                    // screen.
                    pictureBox_image.Location = new Point((iScreenWidth - pictureBox_image.Width) / 2, (iScreenHeight - pictureBox_image.Height) / 2 + 30);
                    pictureBox_image.Visible = true;
                }
            }
            catch
            {
                // Any exception while sizing ends the handler silently.
                return;
            }
        }

        private void label_next_Click(object sender, EventArgs e)
        {
            Next_page();
        }

        private void label_back_Click(object sender, EventArgs e)
        {
            Back_page();
        }

        private void Next_page()
        {
            // The arrows hide at either end, so clicks and keys keep the index within 0 to
            // allworksu - 1.
            _pictureindex++;
            LoadWorkImage(FormWorkThumbnail.workid[_pictureindex].ToString());
            backnext_visible();
        }

        private void Back_page()
        {
            _pictureindex--;
            LoadWorkImage(FormWorkThumbnail.workid[_pictureindex].ToString());
            backnext_visible();
        }

        [System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window = System.Security.Permissions.UIPermissionWindow.AllWindows)]

        protected override bool ProcessDialogKey(Keys keyData)
        {
            // Masking with KeyCode ignores Shift, Ctrl and Alt.
            if ((keyData & Keys.KeyCode) == Keys.Left)
            {
                if (label_back.Visible)
                {
                    Back_page();
                    return true;
                }
            }
            else if ((keyData & Keys.KeyCode) == Keys.Right)
            {
                if (label_next.Visible)
                {
                    Next_page();
                    return true;
                }
            }
            // Arrow keys at either end of the list fall through to the default handling.
            return base.ProcessDialogKey(keyData);
        }

        /// <summary>
        /// 次前の表示判断
        /// </summary>
        private void backnext_visible()
        {
            if (_pictureindex == 0)
            {
                label_back.Visible = false;
            }
            else
            {
                label_back.Visible = true;
            }

            // With a single work both arrows are hidden.
            if (_pictureindex == (_allworksu - 1))
            {
                label_next.Visible = false;
            }
            else
            {
                label_next.Visible = true;
            }
        }

        private void Button_close_Click(object sender, EventArgs e)
        {
            CloseForm();
        }

        private void CloseForm()
        {
            // Twenty works per thumbnail page, counted from 1: index 0–19 gives page 1, index 45
            // gives page 3.
            _pageno = (_pictureindex / 20) + 1;
            Close();
        }

        private void FormWorkDetail_KeyUp(object sender, KeyEventArgs e)
        {
            //ESCキーが押されたか調べる
            if (e.KeyData == Keys.Escape)
            {
                CloseForm();
            }
        }
    }
}
