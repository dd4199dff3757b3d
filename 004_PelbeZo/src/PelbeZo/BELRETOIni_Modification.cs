/*
 * Writes a default BELRETO21.ini next to BELRETO21.exe in the given folder when the ini is missing
 * or is 2000 bytes or smaller. The text comes from BELRETOIni_Document, chosen by the first digit
 * of the executable's file version. Every failed check, and any error while writing, ends the call
 * silently.
 */
using System;
using System.Text;
using System.IO;

namespace PelbeZo
{
  class BELRETOIni_Modification
  {
    public BELRETOIni_Modification()
    {
    }

    public  void Modification(String rcpath)
    {
      if (String.IsNullOrEmpty(rcpath)) { return; } //パスが空では処理終了

      string RCFPath = rcpath+"\\BELRETO21.exe";
      string RCFPathINI = rcpath+"\\BELRETO21.ini";

      int VER = 0;
      //BELRETO21.exeが無いと怪しいので処理終了

      if (System.IO.File.Exists(RCFPath) == false) { return; }
      //iniが正常ならば終了
      long BELRETO_ini_size = 2000;
      if (System.IO.File.Exists(RCFPathINI) == true)
      {
        //fileで最低限のチェックだけ
        System.IO.FileInfo f = new System.IO.FileInfo(RCFPathINI);
        if (f.Length > BELRETO_ini_size)
        {
          return;
        }
      }
      //最新ver取得し、数値化
      if (int.TryParse(System.Diagnostics.FileVersionInfo.GetVersionInfo(RCFPath).FileVersion.Substring(0, 1), out VER) == false) { return; }
      //未対応verは動かない
      if (VER <= 3 | VER >= 7) { return; }
      
      string INI_VER = "";
      // Only the first character of FileVersion is parsed. For example, "6.0.2" gives 6, and case
      // 2 joins both version 6 halves. A version such as 10.x yields 1, which the 4-to-6 range
      // check rejects.
      switch (VER-4)
      {
      case 0:
        INI_VER = BELRETOIni_Document.VER4INI;
        break;
      case 1:
        INI_VER = BELRETOIni_Document.VER5INI;
        break;
      case 2:
        INI_VER = BELRETOIni_Document.VER6INI_01;
        INI_VER = INI_VER + BELRETOIni_Document.VER6INI_02;
        break;
      }

      //INI書き出し
      System.Text.Encoding ENCD = System.Text.Encoding.GetEncoding("shift_jis");
      try
      {
        File.WriteAllText(RCFPathINI, INI_VER, ENCD);
      }
      catch
      {
        //書き出しできない
      }
    }
  }
}
