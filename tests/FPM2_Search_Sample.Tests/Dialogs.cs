using System;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Windows.Forms;
using FVIL.Data;

/// <summary>Shows a dialog as its caller does and acts on its controls from inside its modal loop.</summary>
static class Dialogs
{
    /// <summary>Shows the form modally, runs act once its modal loop runs (at every showing), then makes sure it closes.</summary>
    public static void Show(Form form, Action act)
    {
        ExceptionDispatchInfo error = null;
        OnNextDialog(shown =>
        {
            try { act(); }
            catch (Exception ex) { error = ExceptionDispatchInfo.Capture(ex); }
            form.Close();
        });
        form.ShowDialog();
        if (error != null)
            error.Throw();
    }

    public static T Find<T>(Control parent, string name) where T : Control
    {
        return (T)parent.Controls.Find(name, true).Single();
    }

    /// <summary>Runs act on the next dialog to open (a message box or file dialog) once its modal loop runs.</summary>
    public static void OnNextDialog(Action<Form> act)
    {
        Timer timer = new Timer { Interval = 100 };
        timer.Tick += (s, e) =>
        {
            timer.Stop();
            act(Application.OpenForms.Cast<Form>().Last());
        };
        timer.Start();
    }

    /// <summary>Sends a mouse event (MouseDown, MouseMove, MouseUp) to a control at a point of it.</summary>
    public static void Mouse(Control view, string evt, MouseButtons button, int x, int y)
    {
        typeof(Control).GetMethod("On" + evt, BindingFlags.NonPublic | BindingFlags.Instance)
            .Invoke(view, new object[] { new MouseEventArgs(button, 1, x, y, 0) });
    }

    public static void Drag(Control view, int x1, int y1, int x2, int y2)
    {
        Mouse(view, "MouseDown", MouseButtons.Left, x1, y1);
        Mouse(view, "MouseMove", MouseButtons.Left, x2, y2);
        Mouse(view, "MouseUp", MouseButtons.Left, x2, y2);
    }

    public static CFviImage Image(int width, int height, Func<int, int, int> grey)
    {
        CFviImage image = new CFviImage(width, height);
        for (int y = 0; y < height; y++)
            for (int x = 0; x < width; x++)
                image[x, y] = (byte)grey(x, y);
        return image;
    }
}
