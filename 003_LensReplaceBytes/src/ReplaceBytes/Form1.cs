/*
 * Patches rendering scene files in place. The form's single button reads each of four fixed files
 * whole, finds the first occurrence of a 23-byte marker that begins with two zero bytes, and
 * overwrites those two bytes with 0xF0 0x3F. It then writes the same-length buffer back to the
 * same file. FindByteIndex does the search on that path. FindBytes and ReplaceBytes, and the other
 * click handlers, each read one file on their own, print to the console, and in two cases write a
 * file.
 */
using System;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace ReplaceBytes {
    public class Form1:System.Windows.Forms.Form {
        /// <summary>
        /// InitializeComponent never assigns this, so it stays null and Dispose's null check skips
        /// it.
        /// </summary>
        private System.ComponentModel.IContainer components; //  必要なデザイナ変数

        private System.Windows.Forms.Button button_OK;
        public Form1() {
            InitializeComponent();
        }

        /// <summary>
        /// Reads one scene file, builds a copy with the marker's two leading bytes swapped through
        /// ReplaceBytes, and writes that copy under another name, leaving the source file
        /// untouched. The search and replacement arrays are both 23 bytes, so the output keeps the
        /// input's length.
        /// </summary>
        private void button1_Click(object sender, EventArgs e) {
            byte[] bytes = System.IO.File.ReadAllBytes(@"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\夜レンダリング.renderingscene");
            Console.WriteLine(bytes.Length);
            byte[] changedBytes = new byte[0];
            try {
                changedBytes = ReplaceBytes(bytes
                    , new byte[] { 0x00, 0x00, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73, 0x45, 0x66, 0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65 }
                    , new byte[] { 0xf0, 0x3f, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73, 0x45, 0x66, 0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65 }
                ) ?? changedBytes;
            }
            catch (Exception ex) {
                // A failure here is only printed, and changedBytes keeps the empty array it was
                // given before the try, as it does when the marker is absent.
                Console.WriteLine(ex.Message);
            }
            Console.WriteLine(changedBytes.Length);
            System.IO.File.WriteAllBytes(@"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\ReplaceTest.renderingscene", changedBytes);
        }

        /// <summary>
        /// Scans once from left to right, with matchIndex counting how many pattern bytes have
        /// matched so far, and returns the start of the first full match or -1.
        /// </summary>
        public int FindBytes(byte[] src, byte[] find) {
            int index = -1;
            int matchIndex = 0;
            //handle the complete source array
            for (int i = 0; i < src.Length; i++) {
                if (src[i] == find[matchIndex]) {
                    // On the last pattern byte, i - matchIndex is the match start: a 23-byte
                    // pattern ending at i = 50 starts at 50 - 22 = 28.
                    if (matchIndex == (find.Length - 1)) {
                        index = i - matchIndex;
                        break;
                    }
                    matchIndex++;
                }
                else {
                    // A failed partial match resumes one past where it began, so a match that
                    // overlaps the bytes just compared is still found.
                    i -= matchIndex;
                    matchIndex = 0;
                }

            }
            return index;
        }

        /// <summary>
        /// Returns a new array in which the first occurrence of search is replaced by repl, whose
        /// length may differ. Returns null when search is absent, so callers must check the result
        /// before use.
        /// </summary>
        public byte[] ReplaceBytes(byte[] src, byte[] search,byte[] repl) {
            Console.WriteLine(src.Length);
            byte[] dst = null;
            int index = FindBytes(src, search);
            if (index >= 0) {
                // The size follows from both lengths. For example, with src of 100 bytes, search
                // and repl of 23 bytes, and index 40: bytes 0 to 39 are copied, repl fills 40 to
                // 62, and the remaining 100 - 63 = 37 bytes of src follow from 63.
                dst = new byte[src.Length - search.Length + repl.Length];
                // before found array
                Buffer.BlockCopy(src, 0, dst, 0, index);
                // repl copy
                Buffer.BlockCopy(repl, 0, dst, index, repl.Length);
                // rest of src array
                Buffer.BlockCopy(src
                    , index + search.Length
                    , dst
                    , index + repl.Length
                    , (src.Length - (index + search.Length)));
            }
            return dst;
        }

        /// <summary>
        /// Streams the file one byte at a time and prints whether the marker occurs, without
        /// loading the whole file into memory.
        /// </summary>
        private void button2_Click(object sender, EventArgs e) {
            bool isExistFile = false;
            byte[] getBytes = {0x00, 0x00, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73,
                    0x45, 0x66, 0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65};
            using (FileStream fs = new FileStream(
                    @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\夜レンダリング.renderingscene"
                    , FileMode.Open, FileAccess.Read)) {
                bool isMatch = false;
                int data;

                while ((data = fs.ReadByte()) > -1) {
                    if (data == getBytes[0]) {
                        isMatch = true;
                        long next = fs.Position;

                        // Once the first byte matches, the following bytes are read straight from
                        // the stream and compared in order. On a mismatch the outer scan goes back
                        // to the byte after this first one, so an overlapping marker is not missed.
                        for (int i = 1; i < getBytes.Length; i++) {
                            if (fs.ReadByte() != getBytes[i]) {
                                isMatch = false;
                                fs.Position = next;
                                break;
                            }
                        }

                        if (isMatch) {
                            isExistFile = true;
                            break;
                        }
                    }
                }
            }
            Console.WriteLine(isExistFile);
        }

        /// <summary>
        /// Applies the same two-byte patch as button_OK_Click to a single file. It prints the seven
        /// bytes at the match start before and after the overwrite so they can be compared. Without
        /// a marker it prints -1 and leaves the file as it is.
        /// </summary>
        private void button3_Click(object sender, EventArgs e) {
            byte[] getBytes ={ 0x00, 0x00, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73,
                    0x45, 0x66, 0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65 };

            string fl = @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\夜レンダリング.renderingscene";
            byte[] FBuf = System.IO.File.ReadAllBytes(fl);

            int i, j;
            int k = 0;
            for (; ; ) {
                // Jumps to the next occurrence of the first marker byte at or after k, then checks
                // the rest of the pattern in place.
                i = Array.IndexOf(FBuf, getBytes[0], k);
                if (i < 0 || i + getBytes.Length - 1 >= FBuf.Length) {
                    i = -1;
                    break;
                }
                bool b = true;
                for (j = 1; j <= getBytes.Length - 1; j++) {
                    if (FBuf[i + j] != getBytes[j]) {
                        b = false;
                        break;
                    }
                }
                if (b) {
                    break;
                }
                k = i + 1;
            }

            Console.WriteLine(i);
            if (i < 0) {
                return;
            }
            Console.WriteLine(String.Format("{0:X2}", FBuf[i]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 1]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 2]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 3]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 4]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 5]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 6]));
            Console.WriteLine("");

            // Only the two leading bytes change, so the file keeps its length and the marker text
            // after them stays as it was.
            FBuf[i] = 0xf0;
            FBuf[i+1] = 0x3f;

            Console.WriteLine(String.Format("{0:X2}", FBuf[i]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 1]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 2]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 3]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 4]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 5]));
            Console.WriteLine(String.Format("{0:X2}", FBuf[i + 6]));

            System.IO.File.WriteAllBytes(fl, FBuf);
            FBuf = new byte[0];
        }

        private void button_OK_Click(object sender, EventArgs e) {
            //検索バイト列
            byte[] getBytes = { 0x00, 0x00, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73,
                    0x45, 0x66, 0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65 };
            //ファイルパス配列
            string[] FilePathArray = new[]  {
            @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\夜レンダリング.renderingscene"
            , @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\高速レンダリング.renderingscene"
            , @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\高品質レンダリング.renderingscene"
            , @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\最高品質レンダリング.renderingscene"
        };

            // Missing files are skipped, so the presets that do exist are still patched.
            foreach (var path in FilePathArray) {

                if (System.IO.File.Exists(path)) {
                    // Any read, search or write error for one file is swallowed, and the loop
                    // moves on to the next path without showing anything to the user.
                    try {
                        int i = -1;//id of 開始文字列
                        byte[] fileReadBytes = System.IO.File.ReadAllBytes(path);
                        i = FindByteIndex(fileReadBytes, getBytes);
                        if (i > -1) {
                            fileReadBytes[i] = 0xf0;
                            fileReadBytes[i + 1] = 0x3f;
                        }
                        // When no match was found the buffer is unchanged, so the file is
                        // rewritten with the same content.
                        System.IO.File.WriteAllBytes(path, fileReadBytes);
                    }
                    catch (Exception) {
                    }
                }
            }
        }

        /// <summary>
        /// バイト配列から目標バイト列の開始位置を返す
        /// </summary>
        /// <param name="ByteArray">byte配列</param>
        /// <param name="TargetByte">検索バイト達</param>
        /// <returns>開始位置</returns>
        private int FindByteIndex(byte[] ByteArray, byte[] TargetByte) {
            // Uses Array.IndexOf to jump to each occurrence of the first target byte from Fi, then
            // verifies the remaining bytes by index. On a mismatch it restarts one past that
            // candidate, and it returns the first full match or -1. For example, with a target
            // that starts with 0x00, a 0x00 at index 10 followed by a non-zero byte fails, so Fi
            // becomes 11 and the search resumes there.
            int FindIndex = -1;
            int Fi = 0;
            for (; ; )
            {
                FindIndex = Array.IndexOf(ByteArray, TargetByte[0], Fi);
                if (FindIndex < 0 || FindIndex + TargetByte.Length - 1 >= ByteArray.Length) {
                    FindIndex = -1;
                    break;
                }
                bool isFind = true;
                for (int Ti = 1; Ti <= TargetByte.Length - 1; Ti++)
                {
                    if (ByteArray[FindIndex + Ti] != TargetByte[Ti]) {
                        isFind = false;
                        break;
                    }
                }
                if (isFind) {
                    break;
                }
                Fi = FindIndex + 1;
            }
            return FindIndex;
        }

        /// <summary>
        /// 使用されているリソースに後処理を実行します。
        /// </summary>
        /// <param name="disposing">マネージド リソースを破棄する場合は true を指定し、その他の場合は false を指定します。</param>
        protected override void Dispose(bool disposing) {
            // Only components created through the designer container are disposed here; the base
            // class then releases the form's controls and handle.
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }



        /// <summary>
        /// Connects the only button's Click to button_OK_Click, so the four-file patch is the one
        /// action reachable from the form.
        /// </summary>
        private void InitializeComponent() {
            this.button_OK = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // button_OK
            // 
            this.button_OK.Location = new System.Drawing.Point(30, 26);
            this.button_OK.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.button_OK.Name = "button_OK";
            this.button_OK.Size = new System.Drawing.Size(298, 38);
            this.button_OK.TabIndex = 3;
            this.button_OK.Text = "実行";
            this.button_OK.UseVisualStyleBackColor = true;
            this.button_OK.Click += new System.EventHandler(this.button_OK_Click);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 20F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(365, 106);
            this.Controls.Add(this.button_OK);
            this.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "レンズフレアチェックON";
            this.ResumeLayout(false);
        }

    }
}
