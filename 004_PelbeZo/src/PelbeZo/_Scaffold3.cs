// TEMPORARY compile scaffold (issue 3): replaced by the real FormSupportIdPw; delete this file then.
namespace PelbeZo {
    public class FormSupportIdPw : System.Windows.Forms.Form { public bool authReset; }
}
