using System;
using System.ComponentModel;
using System.Threading;
using System.Windows.Forms;
using PelbeZo;
using Xunit;

public class ProgressDialogTests
{
    [Fact]
    public void RunsTheWorkToItsEndAndGivesItsResult()
    {
        DoWorkEventHandler work = (s, e) =>
        {
            ((BackgroundWorker)s).ReportProgress(150, "half");
            e.Result = (int)e.Argument * 2;
        };
        using (var pd = new ProgressDialog("", work, 100))
        {
            Assert.Equal(DialogResult.OK, pd.ShowDialog());
            Assert.Equal(200, pd.Result);
        }
    }

    [Fact]
    public void CancelEndsTheWork()
    {
        var ended = new ManualResetEventSlim();
        ProgressDialog pd = null;
        DoWorkEventHandler work = (s, e) =>
        {
            pd.BeginInvoke(new Action(pd.cancelAsyncButton.PerformClick));
            while (!((BackgroundWorker)s).CancellationPending) Thread.Sleep(10);
            Thread.Sleep(200);
            e.Cancel = true;
            ended.Set();
        };
        using (pd = new ProgressDialog("", work))
        {
            Assert.Equal(DialogResult.Cancel, pd.ShowDialog());
            // The dialog waits for the work to end.
            Assert.True(ended.IsSet);
        }
    }

    [Fact]
    public void FailingWorkAbortsWithItsError()
    {
        var failure = new InvalidOperationException("broken download");
        using (var pd = new ProgressDialog("", (s, e) => { throw failure; }))
        {
            Assert.Equal(DialogResult.Abort, pd.ShowDialog());
            Assert.Same(failure, pd.Error);
        }
    }
}
