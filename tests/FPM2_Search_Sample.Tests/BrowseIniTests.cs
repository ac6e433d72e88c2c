using System.IO;
using System.Linq;
using System.Windows.Forms;
using FPM2_Search_Sample;
using Xunit;
using static Dialogs;

public class BrowseIniTests
{
    [Fact]
    public void BrowsedIniFileIsReturnedOnOk_AndACancelledBrowseKeepsTheTypedPath()
    {
        string path = Path.Combine(Path.GetTempPath(), "camera.ini");
        File.WriteAllText(path, "");
        Form_BROWSEINI form = new Form_BROWSEINI();
        string typed = Path.Combine(Path.GetTempPath(), "other.ini"), filter = null, picked = null;
        Show(form, () =>
        {
            OnNextDialog(dialog =>
            {
                filter = string.Join("|", dialog.Controls.OfType<ComboBox>().Select(c => c.Text));
                dialog.Controls.OfType<ComboBox>().First(c => c.Text == "").Text = path;
                dialog.Controls.OfType<Button>().First(b => b.Text == "Open").PerformClick();
            });
            Find<Button>(form, "ButtonBrowse").PerformClick();
            picked = Find<TextBox>(form, "TextBoxPath").Text;
            Find<TextBox>(form, "TextBoxPath").Text = typed;
            OnNextDialog(dialog => dialog.Controls.OfType<Button>().First(b => b.Text == "Cancel").PerformClick());
            Find<Button>(form, "ButtonBrowse").PerformClick();
            Find<Button>(form, "ButtonOK").PerformClick();
        });
        Assert.Contains("(*.ini;)", filter);
        Assert.Equal(path, picked);
        Assert.Equal(typed, Find<TextBox>(form, "TextBoxPath").Text);
        Assert.Equal(DialogResult.OK, form.DialogResult);
        Assert.Equal(typed, form.strIniFilePath);
        Assert.False(form.UseFileFlg);
    }

    [Fact]
    public void FileUseTickTogglesFlagAndBrowse_AndLetsOkCloseWithoutPath()
    {
        Form_BROWSEINI form = new Form_BROWSEINI();
        bool[] seen = new bool[4];
        Show(form, () =>
        {
            CheckBox use = Find<CheckBox>(form, "checkBoxUseFile");
            Button browse = Find<Button>(form, "ButtonBrowse");
            use.Checked = true;
            seen[0] = form.UseFileFlg;
            seen[1] = browse.Enabled;
            use.Checked = false;
            seen[2] = form.UseFileFlg;
            seen[3] = browse.Enabled;
            use.Checked = true;
            Find<Button>(form, "ButtonOK").PerformClick();
        });
        Assert.Equal(new[] { true, false, false, true }, seen);
        Assert.Equal(DialogResult.OK, form.DialogResult);
        Assert.Equal("", form.strIniFilePath);
        Assert.True(form.UseFileFlg);
    }

    [Fact]
    public void OkWithNoPathAndNoTickShowsErrorAndStaysOpen()
    {
        Form_BROWSEINI form = new Form_BROWSEINI();
        string box = null;
        bool open = false;
        Show(form, () =>
        {
            OnNextDialog(dialog => { box = dialog.Text; dialog.Close(); });
            Find<Button>(form, "ButtonOK").PerformClick();
            open = form.Visible;
        });
        Assert.Equal("Error", box);
        Assert.True(open);
    }
}
