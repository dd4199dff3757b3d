// TEMPORARY compile scaffold (issue 4): replaced by the real forms; delete this file then.
namespace PelbeZo {
    public class FormBrowser : System.Windows.Forms.Form { public string url; }
    public class FormBrowser02 : System.Windows.Forms.Form { public string url; }
    public class FormNewsMore : System.Windows.Forms.Form { public System.Collections.Generic.IEnumerable<System.ServiceModel.Syndication.SyndicationItem> items; }
    public class FormSystemPlan : System.Windows.Forms.Form { }
    public class FormWorkThumbnail : System.Windows.Forms.Form { public static System.Collections.ArrayList workid = new System.Collections.ArrayList(); }
    public class FormWhatPresemi : System.Windows.Forms.Form { }
    public class FormLowerVersionGuide : System.Windows.Forms.Form { }
}
