/*
 * Holds the fixed text of an INI settings file, with one property for each supported version of
 * the executable and no fields or other state. Modification in BELRETOIni_Modification chooses a
 * text by the first digit of BELRETO21.exe's file version and writes it, in Shift-JIS, as the
 * whole BELRETO21.ini. For version 6 the text is split over two properties, and they must be
 * joined with the first part before the second. Every text starts with the [General] section.
 * Every text ends with the key NORMELOR_FILE_PATH=, which has an empty value and no line break
 * after it.
 */
namespace PelbeZo
{
  /// <summary>
  /// The class has no fields and an empty default constructor. Each property getter returns a
  /// literal, so reading a property has no side effects, and every call gives back the same text in
  /// any order.
  /// </summary>
  class BELRETOIni_Document
   {

    /// <summary>
    /// Text for version 4, used when the first character of the executable's file version is 4. The
    /// [Tool Dependant Custom Palette] section lists Function1 to Function51 directly, with no
    /// Group entries. Blank CRLF lines appear inside [General], [HQImage] and [Slant Tool].
    /// </summary>
    static public string VER4INI 
     {
      // Modification treats an existing ini longer than 2000 bytes as complete and leaves it
      // alone. This text runs to several thousand characters, and Shift-JIS uses at least one byte
      // per character, so a file written from it passes that check on every later run.
      get
       {
        // DefaultPath is written with doubled backslashes in the source, so the file receives a
        // path with single backslashes. Each FunctionN value has four fields separated by one or
        // two tabs: a quoted group label, a quoted .apx file name, the number 32500 and a final
        // integer. One .apx can appear more than once. SiteMaker.apx appears with final integers 3
        // and 7, and 3DLabel.apx appears under both the 2D and 3D labels.
        return "[General]\r\nDefaultPath=C:\\BELRETO21\\BELRETO21ﾃﾝﾌﾟﾚｰﾄ\r\nPM_TransparencyMethod=1\r\nPM_DrawingDefaultTransparency=0\r\nAutoRebuildFloorPlan=1\r\n\r\nFloorPlanPreviewPictureCreation=1\r\n" +
               "[HQImage]\r\nResolution=200\r\n\r\n[DefaultTemplate]\r\nRelativeFoldername=BELRETO21ﾃﾝﾌﾟﾚｰﾄ\r\nFilename=BELRETO21ﾃﾝﾌﾟﾚｰﾄ.pln\r\n" +
               "[Slant Tool]\r\nCreateHole=1\r\nRotateObject=0\r\n\r\nOffset=0.0000000000\r\n[ﾍﾟﾝ番号一括変換]\r\nPEN=PEN_4\r\n\r\n" +
               "[Tool Dependant Custom Palette]\r\nFunction1=\"2D\"\t\t\"SiteMaker.apx\"\t\t32500\t3\r\nFunction2=\"2D\"\t\t\"SiteMaker.apx\"\t\t32500\t7\r\n" +
                "Function3=\"2D\"\t\t\"051_DrawShikichi.apx\"\t\t32500\t1\r\nFunction4=\"2D\"\t\t\"051_RoadCreate.apx\"\t\t32500\t1\r\n" +
                "Function5=\"2D\"\t\t\"000_Hojyosen.apx\"\t\t32500\t1\r\nFunction6=\"2D\"\t\t\"3DLabel.apx\"\t\t32500\t1\r\n" +
                "Function7=\"2D\"\t\t\"3DDimension.apx\"\t\t32500\t1\r\nFunction8=\"2D\"\t\t\"015_MaterialName.apx\"\t\t32500\t1\r\nFunction9=\"2D\"\t\t\"015_MaterialName.apx\"\t\t32500\t2\r\n" +
                "Function10=\"2D\"\t\t\"020_ObjectName.apx\"\t\t32500\t1\r\nFunction11=\"2D\"\t\t\"020_ObjectName.apx\"\t\t32500\t2\r\nFunction12=\"2D\"\t\t\"DrawPlus.apx\"\t\t32500\t1\r\n" +
                "Function13=\"3D\"\t\t\"555_Keisoku.apx\"\t\t32500\t1\r\nFunction14=\"3D\"\t\t\"550_BlockCount.apx\"\t\t32500\t1\r\n" +
                "Function15=\"3D\"\t\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\n" +
                "Function16=\"3D\"\t\t\"DomaKoubai.apx\"\t\t32500\t1\r\n" +
                "Function17=\"3D\"\t\t\"DrawStairsTool.apx\"\t\t32500\t1\r\nFunction18=\"3D\"\t\t\"Tukiyama.apx\"\t\t32500\t1\r\n" +
                "Function19=\"3D\"\t\t\"Topography.apx\"\t\t32500\t1\r\nFunction20=\"3D\"\t\t\"3DLabel.apx\"\t\t32500\t1\r\n" +
                "Function21=\"3D\"\t\t\"3DDimension.apx\"\t\t32500\t1\r\nFunction22=\"3D\"\t\t\"Express.apx\"\t\t32500\t1\r\n" +
                "Function23=\"エクステリア\"\t\"QuickPlannerTool.apx\"\t32500\t1\r\nFunction24=\"エクステリア\"\t\"StartExplat.apx\"\t32500\t1\r\n" +
                "Function25=\"エクステリア\"\t\"EdgeStone.apx\"\t\t32500\t1\r\nFunction26=\"エクステリア\"\t\"CH_NORMELOR.apx\"\t\t32500\t1\r\n" +
                "Function27=\"エクステリア\"\t\"050_Uekomi.apx\"\t\t32500\t1\r\nFunction28=\"エクステリア\"\t\"050_Uekomi.apx\"\t\t32500\t2\r\n" +
                "Function29=\"エクステリア\"\t\"048_Ikegaki.apx\"\t\t32500\t1\r\n" +
                "Function30=\"エクステリア\"\t\"WoodDeck.apx\"\t\t32500\t1\r\n" +
                "Function31=\"エクステリア\"\t\"ObjectWebReference.apx\"\t\t32500\t1\r\n" +
                "Function32=\"エクステリア\"\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\nFunction33=\"データ加工\"\t\"SlantTool.apx\"\t\t32500\t1\r\n" +
                "Function34=\"データ加工\"\t\"Trimmer.apx\"\t32500\t1\r\nFunction35=\"データ加工\"\t\"Trimmer.apx\"\t32500\t2\r\nFunction36=\"データ加工\"\t\"Trimmer.apx\"\t32500\t3\r\n" +
                "Function37=\"データ加工\"\t\"WallDivider.apx\"\t32500\t1\r\nFunction38=\"データ加工\"\t\"505_Houraku.apx\"\t32500\t1\r\nFunction39=\"データ加工\"\t\"Meji.apx\"\t32500\t1\r\n" +
                "Function40=\"データ加工\"\t\"510_MeshPntZUpdate.apx\"\t32500\t1\r\nFunction41=\"データ加工\"\t\"520_RoofToMesh.apx\"\t32500\t1\r\n" +
                "Function42=\"データ加工\"\t\"525_MeshToRoof.apx\"\t32500\t1\r\n" +
                "Function43=\"その他\"\t\"VariationManager.apx\"\t32500\t1\r\n" +
                "Function44=\"その他\"\t\"StartRetouch.apx\"\t32500\t1\r\n" +
                "Function45=\"その他\"\t\"BELRETOAddon.apx\"\t32500\t1\r\n" +
                "Function46=\"その他\"\t\"RendPictSet.apx\"\t32500\t1\r\n" +
                "Function47=\"その他\"\t\"070_GetDataConv.apx\"\t32500\t1\r\n" +
                "Function48=\"その他\"\t\"3DStudio In.apx\"\t32500\t1\r\n" +
                "Function49=\"その他\"\t\"3DStudio In.apx\"\t32500\t2\r\nFunction50=\"その他\"\t\"DxfToGsm.apx\"\t32500\t1\r\n" +
                "Function51=\"その他\"\t\"Kokyakushikou.apx\"\t32500\t1\r\n" +
                "[MaterialSelector]\r\nSelectWidth=640\r\nSelectHeight=610\r\nEditWidth=333\r\nEditHeight=610\r\nListStyle=0\r\nPicType=2\r\n" +
                "[OBUJECT_CONT_DARW]\r\nLAYER=2D-DATA\r\n" +
                "[Place_object]\r\nNORMELOR_FILE_PATH=";
       }
    }

    /// <summary>
    /// Text for version 5, used when the version's first character is 5. Its content matches
    /// VER4INI line for line, so an edit meant for both versions has to be made in both properties.
    /// </summary>
    static public string VER5INI
     {
      // Returns the whole file in one string. Modification writes it as it is, with nothing
      // appended, unlike the version 6 pair.
      get
       {
        // The [MaterialSelector] section here sets SelectWidth 640 and SelectHeight 610, whereas
        // the version 6 text uses 693 and 911. EditWidth 333, EditHeight 610, ListStyle 0 and
        // PicType 2 are the same in all three versions. [Slant Tool] and the PEN=PEN_4 section are
        // also shared unchanged with version 6, apart from its missing blank lines.
        return "[General]\r\nDefaultPath=C:\\BELRETO21\\BELRETO21ﾃﾝﾌﾟﾚｰﾄ\r\nPM_TransparencyMethod=1\r\nPM_DrawingDefaultTransparency=0\r\nAutoRebuildFloorPlan=1\r\n\r\nFloorPlanPreviewPictureCreation=1\r\n" +
               "[HQImage]\r\nResolution=200\r\n\r\n[DefaultTemplate]\r\nRelativeFoldername=BELRETO21ﾃﾝﾌﾟﾚｰﾄ\r\nFilename=BELRETO21ﾃﾝﾌﾟﾚｰﾄ.pln\r\n" +
               "[Slant Tool]\r\nCreateHole=1\r\nRotateObject=0\r\n\r\nOffset=0.0000000000\r\n[ﾍﾟﾝ番号一括変換]\r\nPEN=PEN_4\r\n\r\n" +
               "[Tool Dependant Custom Palette]\r\nFunction1=\"2D\"\t\t\"SiteMaker.apx\"\t\t32500\t3\r\nFunction2=\"2D\"\t\t\"SiteMaker.apx\"\t\t32500\t7\r\n" +
               "Function3=\"2D\"\t\t\"051_DrawShikichi.apx\"\t\t32500\t1\r\nFunction4=\"2D\"\t\t\"051_RoadCreate.apx\"\t\t32500\t1\r\n" +
               "Function5=\"2D\"\t\t\"000_Hojyosen.apx\"\t\t32500\t1\r\nFunction6=\"2D\"\t\t\"3DLabel.apx\"\t\t32500\t1\r\n" +
               "Function7=\"2D\"\t\t\"3DDimension.apx\"\t\t32500\t1\r\nFunction8=\"2D\"\t\t\"015_MaterialName.apx\"\t\t32500\t1\r\nFunction9=\"2D\"\t\t\"015_MaterialName.apx\"\t\t32500\t2\r\n" +
               "Function10=\"2D\"\t\t\"020_ObjectName.apx\"\t\t32500\t1\r\nFunction11=\"2D\"\t\t\"020_ObjectName.apx\"\t\t32500\t2\r\nFunction12=\"2D\"\t\t\"DrawPlus.apx\"\t\t32500\t1\r\n" +
               "Function13=\"3D\"\t\t\"555_Keisoku.apx\"\t\t32500\t1\r\nFunction14=\"3D\"\t\t\"550_BlockCount.apx\"\t\t32500\t1\r\n" +
               "Function15=\"3D\"\t\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\n" +
               "Function16=\"3D\"\t\t\"DomaKoubai.apx\"\t\t32500\t1\r\n" +
               "Function17=\"3D\"\t\t\"DrawStairsTool.apx\"\t\t32500\t1\r\nFunction18=\"3D\"\t\t\"Tukiyama.apx\"\t\t32500\t1\r\n" +
               "Function19=\"3D\"\t\t\"Topography.apx\"\t\t32500\t1\r\nFunction20=\"3D\"\t\t\"3DLabel.apx\"\t\t32500\t1\r\n" +
               "Function21=\"3D\"\t\t\"3DDimension.apx\"\t\t32500\t1\r\nFunction22=\"3D\"\t\t\"Express.apx\"\t\t32500\t1\r\n" +
               "Function23=\"エクステリア\"\t\"QuickPlannerTool.apx\"\t32500\t1\r\nFunction24=\"エクステリア\"\t\"StartExplat.apx\"\t32500\t1\r\n" +
               "Function25=\"エクステリア\"\t\"EdgeStone.apx\"\t\t32500\t1\r\nFunction26=\"エクステリア\"\t\"CH_NORMELOR.apx\"\t\t32500\t1\r\n" +
               "Function27=\"エクステリア\"\t\"050_Uekomi.apx\"\t\t32500\t1\r\nFunction28=\"エクステリア\"\t\"050_Uekomi.apx\"\t\t32500\t2\r\n" +
               "Function29=\"エクステリア\"\t\"048_Ikegaki.apx\"\t\t32500\t1\r\n" +
               "Function30=\"エクステリア\"\t\"WoodDeck.apx\"\t\t32500\t1\r\n" +
               "Function31=\"エクステリア\"\t\"ObjectWebReference.apx\"\t\t32500\t1\r\n" +
               "Function32=\"エクステリア\"\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\nFunction33=\"データ加工\"\t\"SlantTool.apx\"\t\t32500\t1\r\n" +
               "Function34=\"データ加工\"\t\"Trimmer.apx\"\t32500\t1\r\nFunction35=\"データ加工\"\t\"Trimmer.apx\"\t32500\t2\r\nFunction36=\"データ加工\"\t\"Trimmer.apx\"\t32500\t3\r\n" +
               "Function37=\"データ加工\"\t\"WallDivider.apx\"\t32500\t1\r\nFunction38=\"データ加工\"\t\"505_Houraku.apx\"\t32500\t1\r\nFunction39=\"データ加工\"\t\"Meji.apx\"\t32500\t1\r\n" +
               "Function40=\"データ加工\"\t\"510_MeshPntZUpdate.apx\"\t32500\t1\r\nFunction41=\"データ加工\"\t\"520_RoofToMesh.apx\"\t32500\t1\r\n"  +
               "Function42=\"データ加工\"\t\"525_MeshToRoof.apx\"\t32500\t1\r\n" +
               "Function43=\"その他\"\t\"VariationManager.apx\"\t32500\t1\r\n" +
               "Function44=\"その他\"\t\"StartRetouch.apx\"\t32500\t1\r\n" +
               "Function45=\"その他\"\t\"BELRETOAddon.apx\"\t32500\t1\r\n" +
               "Function46=\"その他\"\t\"RendPictSet.apx\"\t32500\t1\r\n" +
               "Function47=\"その他\"\t\"070_GetDataConv.apx\"\t32500\t1\r\n" +
               "Function48=\"その他\"\t\"3DStudio In.apx\"\t32500\t1\r\n" +
               "Function49=\"その他\"\t\"3DStudio In.apx\"\t32500\t2\r\nFunction50=\"その他\"\t\"DxfToGsm.apx\"\t32500\t1\r\n" +
               "Function51=\"その他\"\t\"Kokyakushikou.apx\"\t32500\t1\r\n" +
               "[MaterialSelector]\r\nSelectWidth=640\r\nSelectHeight=610\r\nEditWidth=333\r\nEditHeight=610\r\nListStyle=0\r\nPicType=2\r\n" +
               "[OBUJECT_CONT_DARW]\r\nLAYER=2D-DATA\r\n" +
               "[Place_object]\r\nNORMELOR_FILE_PATH=";
       }
    }

    /// <summary>
    /// First half of the version 6 text, used when the version's first character is 6. It stops
    /// after Function49 with the palette section still open and without the closing sections. It
    /// forms a complete file only when VER6INI_02 is appended right after it, which Modification
    /// does in case 2.
    /// </summary>
    static public string VER6INI_01
     {
      get
       {
        // DefaultPath names a different folder from the version 4 and 5 texts, and the blank lines
        // inside sections are dropped. The palette section opens with Group1 to Group5, each a
        // quoted label, a tab, and 1 or 0; only Group5 has 0. Every FunctionN label in both halves
        // is one of these five labels. Some entries put three tabs before 32500, as the
        // 555_Keisoku.apx entry does.
        return "[General]\r\nDefaultPath=C:\\BELRETO21V6\r\nPM_TransparencyMethod=1\r\nPM_DrawingDefaultTransparency=0\r\nAutoRebuildFloorPlan=1\r\nFloorPlanPreviewPictureCreation=1\r\n" +
               "[HQImage]\r\nResolution=200\r\n" +
               "[DefaultTemplate]\r\nRelativeFoldername=BELRETO21ﾃﾝﾌﾟﾚｰﾄ\r\nFilename=BELRETO21ﾃﾝﾌﾟﾚｰﾄ.pln\r\n" +
               "[Slant Tool]\r\nCreateHole=1\r\nRotateObject=0\r\nOffset=0.0000000000\r\n" +
               "[ﾍﾟﾝ番号一括変換]\r\nPEN=PEN_4\r\n" +
               "[Tool Dependant Custom Palette]\r\nGroup1=\"2D作図\"\t1\r\nGroup2=\"3D作図\"\t1\r\nGroup3=\"エクステリア\"\t1\r\nGroup4=\"図面仕上げ\"\t1\r\nGroup5=\"全ての機能\"\t0\r\n" +
               "Function1=\"2D作図\"\t\"000_Hojyosen.apx\"\t32500\t1\r\nFunction2=\"2D作図\"\t\"SiteMaker.apx\"\t\t32500\t3\r\nFunction3=\"2D作図\"\t\"SiteMaker.apx\"\t\t32500\t7\r\nFunction4=\"2D作図\"\t\"051_DrawShikichi.apx\"\t32500\t1\r\nFunction5=\"2D作図\"\t\"051_RoadCreate.apx\"\t32500\t1\r\nFunction6=\"2D作図\"\t\"015_MaterialName.apx\"\t\t32500\t1\r\nFunction7=\"2D作図\"\t\"015_MaterialName.apx\"\t\t32500\t2\r\nFunction8=\"2D作図\"\t\"020_ObjectName.apx\"\t\t32500\t1\r\nFunction9=\"2D作図\"\t\"020_ObjectName.apx\"\t\t32500\t2\r\nFunction10=\"2D作図\"\t\"DrawPlus.apx\"\t\t32500\t1\r\n" +
               "Function11=\"3D作図\"\t\"555_Keisoku.apx\"\t\t\t32500\t1\r\nFunction12=\"3D作図\"\t\"DomaKoubai.apx\"\t\t32500\t1\r\nFunction13=\"3D作図\"\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\nFunction14=\"3D作図\"\t\"SlantTool.apx\"\t\t32500\t1\r\nFunction15=\"3D作図\"\t\"StairsCreate.apx\"\t\t32500\t1\r\nFunction16=\"3D作図\"\t\"Tukiyama.apx\"\t\t32500\t1\r\nFunction17=\"3D作図\"\t\"Topography.apx\"\t32500\t1\r\nFunction18=\"3D作図\"\t\"3DLabel.apx\"\t\t32500\t1\r\nFunction19=\"3D作図\"\t\"3DDimension.apx\"\t32500\t1\r\n" +
               "Function20=\"エクステリア\"\t\"Trimmer.apx\"\t32500\t1\r\nFunction21=\"エクステリア\"\t\"Trimmer.apx\"\t32500\t2\r\nFunction22=\"エクステリア\"\t\"Trimmer.apx\"\t32500\t3\r\nFunction23=\"エクステリア\"\t\"QuickPlannerTool.apx\"\t32500\t1\r\nFunction24=\"エクステリア\"\t\"StartExplat.apx\"\t32500\t1\r\nFunction25=\"エクステリア\"\t\"EdgeStone.apx\"\t\t32500\t1\r\nFunction26=\"エクステリア\"\t\"CH_NORMELOR.apx\"\t\t32500\t1\r\nFunction27=\"エクステリア\"\t\"050_Uekomi.apx\"\t32500\t1\r\nFunction28=\"エクステリア\"\t\"048_Ikegaki.apx\"\t32500\t1\r\nFunction29=\"エクステリア\"\t\"WoodDeck.apx\"\t\t32500\t1\r\nFunction30=\"エクステリア\"\t\"ObjectWebReference.apx\"\t32500\t1\r\n" +
               "Function31=\"エクステリア\"\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\n" +
               "Function32=\"図面仕上げ\"\t\"000_Hojyosen.apx\"\t32500\t1\r\nFunction33=\"図面仕上げ\"\t\"RendPictSet.apx\"\t\t32500\t1\r\nFunction34=\"図面仕上げ\"\t\"BELRETOAddon.apx\"\t\t32500\t1\r\nFunction35=\"図面仕上げ\"\t\"StartRetouch.apx\"\t32500\t1\r\nFunction36=\"図面仕上げ\"\t\"3DStudio In.apx\"\t32500\t1\r\nFunction37=\"図面仕上げ\"\t\"3DStudio In.apx\"\t32500\t2\r\nFunction38=\"図面仕上げ\"\t\"Kokyakushikou.apx\"\t32500\t1\r\n" +
               "Function39=\"全ての機能\"\t\"000_Hojyosen.apx\"\t32500\t1\r\n" +
               "Function40=\"全ての機能\"\t\"SiteMaker.apx\"\t\t32500\t3\r\nFunction41=\"全ての機能\"\t\"SiteMaker.apx\"\t\t32500\t7\r\n" +
               "Function42=\"全ての機能\"\t\"051_DrawShikichi.apx\"\t32500\t1\r\nFunction43=\"全ての機能\"\t\"051_RoadCreate.apx\"\t32500\t1\r\nFunction44=\"全ての機能\"\t\"RendPictSet.apx\"\t\t32500\t1\r\nFunction45=\"全ての機能\"\t\"Tatemono.apx\"\t\t32500\t1\r\n" +
               "Function46=\"全ての機能\"\t\"015_MaterialName.apx\"\t\t32500\t1\r\nFunction47=\"全ての機能\"\t\"015_MaterialName.apx\"\t\t32500\t2\r\nFunction48=\"全ての機能\"\t\"020_ObjectName.apx\"\t\t32500\t1\r\nFunction49=\"全ての機能\"\t\"020_ObjectName.apx\"\t\t32500\t2\r\n";
       }
    }
    /// <summary>
    /// Second half of the version 6 text. It holds Function50 to Function97, all under the fifth
    /// group label, followed by the [MaterialSelector], [OBUJECT_CONT_DARW] and [Place_object]
    /// sections. Its Function lines have no section header of their own, so it only makes sense
    /// after VER6INI_01.
    /// </summary>
    static public string VER6INI_02
    {
      // Read alone, this getter gives a fragment. Writing only this property out would produce an
      // ini with no [General] section and no palette header.
      get
       {
        // The numbering continues across the split: the first half ends at Function49 and this
        // part starts at Function50. Adding or removing an entry in VER6INI_01 therefore means
        // renumbering the entries here to keep the sequence unbroken. Besides tools shared with
        // versions 4 and 5, this list adds files such as Rail.apx, SmartBoxTool.apx,
        // 540_LayerControl.apx and 545_ChangePenNo.apx.
        return "Function50=\"全ての機能\"\t\"DrawPlus.apx\"\t\t32500\t1\r\n" +
               "Function51=\"全ての機能\"\t\"555_Keisoku.apx\"\t\t\t32500\t1\r\nFunction52=\"全ての機能\"\t\"550_BlockCount.apx\"\t\t\t32500\t1\r\nFunction53=\"全ての機能\"\t\"DomaKoubai.apx\"\t\t32500\t1\r\nFunction54=\"全ての機能\"\t\"Rail.apx\"\t\t32500\t1\r\nFunction55=\"全ての機能\"\t\"040_ObjectOnWall.apx\"\t\t32500\t1\r\n" +
               "Function56=\"全ての機能\"\t\"041_ObjectOnWallSet.apx\"\t\t32500\t1\r\nFunction57=\"全ての機能\"\t\"030_ObjectContDraw.apx\"\t\t32500\t1\r\nFunction58=\"全ての機能\"\t\"SlantTool.apx\"\t\t32500\t1\r\nFunction59=\"全ての機能\"\t\"Trimmer.apx\"\t32500\t1\r\nFunction60=\"全ての機能\"\t\"Trimmer.apx\"\t32500\t2\r\nFunction61=\"全ての機能\"\t\"Trimmer.apx\"\t32500\t3\r\nFunction62=\"全ての機能\"\t\"StairsCreate.apx\"\t\t32500\t1\r\nFunction63=\"全ての機能\"\t\"DrawStairsTool.apx\"\t\t32500\t1\r\nFunction64=\"全ての機能\"\t\"3DLabel.apx\"\t\t32500\t1\r\nFunction65=\"全ての機能\"\t\"3DDimension.apx\"\t32500\t1\r\nFunction66=\"全ての機能\"\t\"SmartBoxTool.apx\"\t\t32500\t1\r\nFunction67=\"全ての機能\"\t\"QuickPlannerTool.apx\"\t32500\t1\r\nFunction68=\"全ての機能\"\t\"EdgeStone.apx\"\t\t32500\t1\r\nFunction69=\"全ての機能\"\t\"CH_NORMELOR.apx\"\t\t32500\t1\r\nFunction70=\"全ての機能\"\t\"050_Uekomi.apx\"\t32500\t1\r\nFunction71=\"全ての機能\"\t\"051_UekomiRandSet.apx\"\t32500\t1\r\nFunction72=\"全ての機能\"\t\"048_Ikegaki.apx\"\t32500\t1\r\nFunction73=\"全ての機能\"\t\"055_Kanboku.apx\"\t32500\t1\r\nFunction74=\"全ての機能\"\t\"Tobiishi.apx\"\t\t32500\t1\r\nFunction75=\"全ての機能\"\t\"Topography.apx\"\t32500\t1\r\nFunction76=\"全ての機能\"\t\"Tukiyama.apx\"\t\t32500\t1\r\nFunction77=\"全ての機能\"\t\"Ishizumi.apx\"\t32500\t1\r\nFunction78=\"全ての機能\"\t\"WoodDeck.apx\"\t\t32500\t1\r\nFunction79=\"全ての機能\"\t\"505_Houraku.apx\"\t\t32500\t1\r\n" +
               "Function80=\"全ての機能\"\t\"WallDivider.apx\"\t\t32500\t1\r\n" +
               "Function81=\"全ての機能\"\t\"Meji.apx\"\t\t32500\t1\r\n" +
               "Function82=\"全ての機能\"\t\"540_LayerControl.apx\"\t\t32500\t1\r\nFunction83=\"全ての機能\"\t\"545_ChangePenNo.apx\"\t\t32500\t1\r\nFunction84=\"全ての機能\"\t\"PlantsSim.apx\"\t\t32500\t1\r\nFunction85=\"全ての機能\"\t\"3DPlantsParamChange.apx\"\t\t32500\t1\r\nFunction86=\"全ての機能\"\t\"3DPlantsParamChange.apx\"\t\t32500\t2\r\n" +
               "Function87=\"全ての機能\"\t\"Ryokkakyusekihyo.apx\"\t\t32500\t1\r\nFunction88=\"全ての機能\"\t\"ShokusaiHyoka.apx\"\t\t32500\t1\r\nFunction89=\"全ての機能\"\t\"ButterflyList.apx\"\t\t32500\t1\r\nFunction90=\"全ての機能\"\t\"BirdList.apx\"\t\t32500\t1\r\nFunction91=\"全ての機能\"\t\"KitchenCalendar.apx\"\t\t32500\t1\r\n" +
               "Function92=\"全ての機能\"\t\"StartItemPlat.apx\"\t32500\t1\r\n" +
               "Function93=\"全ての機能\"\t\"BELRETOAddon.apx\"\t\t32500\t1\r\nFunction94=\"全ての機能\"\t\"StartRetouch.apx\"\t32500\t1\r\nFunction95=\"全ての機能\"\t\"3DStudio In.apx\"\t32500\t1\r\nFunction96=\"全ての機能\"\t\"3DStudio In.apx\"\t32500\t2\r\nFunction97=\"全ての機能\"\t\"070_GetDataConv.apx\"\t32500\t1\r\n" +
               "[MaterialSelector]\r\nSelectWidth=693\r\nSelectHeight=911\r\nEditWidth=333\r\nEditHeight=610\r\nListStyle=0\r\nPicType=2\r\n" +
               "[OBUJECT_CONT_DARW]\r\nLAYER=2D-DATA\r\n" +
                "[Place_object]\r\nNORMELOR_FILE_PATH=";
       }
    }
  }
}
