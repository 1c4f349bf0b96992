using System;
using System.Drawing;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Xunit;

// Mono's Windows Forms runs one program's forms at a time here: the tests run one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace MenusTests
{
    /// <summary>Starts frmMenu's program through its own entry point, on an STA thread that runs its message loop.</summary>
    public sealed class MenuRun : IDisposable
    {
        readonly Thread loop;
        Exception failure;
        public readonly Form Main;

        public MenuRun()
        {
            var before = Application.OpenForms.Cast<Form>().ToArray();
            loop = new Thread(() =>
            {
                try { typeof(Menus.frmMenu).Assembly.EntryPoint.Invoke(null, null); }
                catch (Exception e) { failure = e; }
            });
            loop.SetApartmentState(ApartmentState.STA);
            loop.Start();
            for (var limit = DateTime.Now.AddSeconds(30); Main == null; Thread.Sleep(50))
            {
                if (failure != null || DateTime.Now > limit) throw new TimeoutException("No window opened", failure);
                try { Main = Application.OpenForms.Cast<Form>().ToArray().FirstOrDefault(f => f.Visible && !before.Contains(f)); }
                catch (InvalidOperationException) { } // the form list changed while it was read
            }
        }

        public T Value<T>(Func<T> read) => (T)Main.Invoke(read);

        /// <summary>Clicks a menu item, found by the texts of the menus that lead to it.</summary>
        public void Click(params string[] texts) => Main.Invoke(new Action(() =>
            ((MenuItem)texts.Aggregate((Menu)Main.Menu, (menu, text) => menu.MenuItems.Cast<MenuItem>().Single(item => item.Text == text))).PerformClick()));

        /// <summary>Whether the program's start returned, as it does once its window has closed.</summary>
        public bool Ended() => loop.Join(30000);

        public void Dispose()
        {
            if (loop.IsAlive) Main.BeginInvoke(new Action(Main.Close));
            Ended();
        }
    }

    public class MenusTests
    {
        [Fact]
        public void FileNewOpensAnotherMenuWindow()
        {
            using (var run = new MenuRun())
            {
                run.Click("&File", "&New");
                var other = run.Value(() => Application.OpenForms.OfType<Menus.frmMenu>().Single(f => f != run.Main));
                Assert.True(run.Value(() => other.Visible));
                run.Value(() => { other.Close(); return 0; });
            }
        }

        [Fact]
        public void FileExitClosesTheWindowAndEndsTheProgram()
        {
            using (var run = new MenuRun())
            {
                run.Click("&File", "E&xit");
                Assert.True(run.Ended());
                Assert.True(run.Main.IsDisposed);
            }
        }

        [Fact]
        public void ViewColoursTheForm()
        {
            using (var run = new MenuRun())
                foreach (var (item, colour) in new[] { ("&Red", Color.Red), ("&Green", Color.Green), ("&Blue", Color.Blue) })
                {
                    run.Click("&View", item);
                    Assert.Equal(colour, run.Value(() => run.Main.BackColor));
                }
        }
    }
}
