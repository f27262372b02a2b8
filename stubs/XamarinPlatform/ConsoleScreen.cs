// Stand-in for the phone's screen and touch input (the platform's renderers), which isn't here:
// it loads the application as the platform does, prints the page on top of the navigation stack
// as text (its type, its visible named elements with their text, the rows of its list) and takes
// typed lines for what a person does on the screen. A plain stand-in: no layout, no drawing.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text.RegularExpressions;
using Xamarin.Forms;
using Xamarin.Forms.Internals;

namespace XamarinPlatform
{
    public class ConsoleScreen
    {
        private const string Help = "tap NAME | row N | type NAME TEXT | date NAME dd.MM.yyyy | back | quit";

        private readonly Application _app;
        private readonly TextWriter _out;
        private Page _shown;

        /// <summary>
        /// Loads the application as the phone platform does: it becomes the current application and
        /// its main page is shown (appears and can show alerts).
        /// </summary>
        public ConsoleScreen(Application app, TextWriter output)
        {
            _app = app;
            _out = output;
            Application.SetCurrentApplication(app);
            MessagingCenter.Subscribe<Page, AlertArguments>(this, Page.AlertSignalName, (page, alert) =>
            {
                Messages.Add(alert.Message);
                _out.WriteLine("! " + string.Join(" ", new[] { alert.Title, alert.Message }.Where(t => !string.IsNullOrEmpty(t))));
                alert.SetResult(true);
            });
            app.MainPage.IsPlatformEnabled = true;
            app.MainPage.SendAppearing();
            Update();
        }

        /// <summary>
        /// The alerts shown so far.
        /// </summary>
        public List<string> Messages { get; } = new List<string>();

        /// <summary>
        /// The page on top of the navigation stack.
        /// </summary>
        public Page Top => _app.MainPage is NavigationPage navigation ? navigation.CurrentPage : _app.MainPage;

        /// <summary>
        /// Reads lines until "quit" or the end of the input, printing the top page after each.
        /// </summary>
        public void Run(TextReader input)
        {
            _out.WriteLine(Help);
            Print();
            string line;
            while ((line = input.ReadLine()) != null && line.Trim() != "quit")
            {
                try
                {
                    Do(line);
                }
                catch (Exception ex) when (ex is ArgumentException || ex is FormatException || ex is InvalidOperationException)
                {
                    _out.WriteLine("? " + ex.Message);
                }
                Print();
            }
        }

        /// <summary>
        /// Does what one typed line says on the top page.
        /// </summary>
        public void Do(string line)
        {
            var parts = line.Trim().Split(new[] { ' ' }, 3);
            string Arg(int i) => i < parts.Length ? parts[i] : throw new ArgumentException(Help);
            switch (parts[0])
            {
                case "tap":
                    var view = Find<View>(Arg(1));
                    foreach (var tap in view.GestureRecognizers.OfType<TapGestureRecognizer>().ToList())
                        tap.SendTapped(view);
                    break;
                case "row":
                    var list = Visible(Top).OfType<ListView>().FirstOrDefault() ?? throw new InvalidOperationException("no list");
                    var index = int.Parse(Arg(1)) - 1;
                    if (index < 0 || index >= Rows(list).Count)
                        throw new ArgumentException("no row " + Arg(1));
                    list.NotifyRowTapped(index, null);
                    break;
                case "type":
                    Find<InputView>(Arg(1)).Text = parts.Length > 2 ? parts[2] : string.Empty;
                    break;
                case "date":
                    Find<DatePicker>(Arg(1)).Date = DateTime.ParseExact(Arg(2), "dd.MM.yyyy", CultureInfo.InvariantCulture);
                    break;
                case "back":
                    _app.MainPage.SendBackButtonPressed();
                    break;
                default:
                    throw new ArgumentException(Help);
            }
            Update();
        }

        /// <summary>
        /// Prints the top page: its type and title, its visible named elements with their text,
        /// the rows of its list and the text of its HTML.
        /// </summary>
        public void Print()
        {
            _out.WriteLine($"=== {Top.GetType().Name} {Top.Title}");
            foreach (var element in Visible(Top))
            {
                if (element is ListView list)
                {
                    _out.WriteLine(list.StyleId + ":");
                    var rows = Rows(list);
                    for (var i = 0; i < rows.Count; i++)
                        _out.WriteLine($"  {i + 1}. {rows[i]}");
                }
                else if (element is WebView web)
                {
                    _out.WriteLine(web.StyleId + ":");
                    foreach (var row in HtmlRows((web.Source as HtmlWebViewSource)?.Html))
                        _out.WriteLine("  " + row);
                }
                else if (element.StyleId != null)
                {
                    _out.WriteLine($"{element.StyleId}{Text(element)}");
                }
            }
        }

        // A new page on top appears and can show alerts, the one it covers disappears, as on the phone.
        private void Update()
        {
            if (Top == _shown)
                return;
            _shown?.SendDisappearing();
            _shown = Top;
            _shown.IsPlatformEnabled = true;
            _shown.SendAppearing();
        }

        private T Find<T>(string name) where T : Element
        {
            return Visible(Top).OfType<T>().FirstOrDefault(e => e.StyleId == name)
                ?? throw new ArgumentException($"no visible {typeof(T).Name} {name}");
        }

        // The page's elements in order, leaving out the hidden ones and all inside them.
        private static IEnumerable<Element> Visible(Element element)
        {
            foreach (var child in ((IElementController)element).LogicalChildren)
            {
                if (child is VisualElement visual && !visual.IsVisible || child is Cell)
                    continue;
                yield return child;
                foreach (var inner in Visible(child))
                    yield return inner;
            }
        }

        private static string Text(Element element)
        {
            switch (element)
            {
                case Label label:
                    return ": " + label.Text;
                case Entry entry:
                    return ": " + (entry.IsPassword ? new string('*', entry.Text?.Length ?? 0) : entry.Text);
                case InputView input:
                    return ": " + input.Text;
                case DatePicker picker:
                    return ": " + picker.Date.ToString(picker.Format);
            }
            return string.Empty;
        }

        private static List<string> Rows(ListView list)
        {
            return ((ITemplatedItemsView<Cell>)list).TemplatedItems
                .Cast<TextCell>().Select(cell => $"{cell.Text}  {cell.Detail}".Trim())
                .ToList();
        }

        // An HTML table as lines of cells.
        private static IEnumerable<string> HtmlRows(string html)
        {
            var text = Regex.Replace(html ?? string.Empty, "</t[dh]>", " | ");
            text = Regex.Replace(text, "</tr>|</p>", "\n");
            text = WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", string.Empty));
            return text.Split('\n').Select(l => l.Trim().TrimEnd('|').Trim()).Where(l => l.Length > 0);
        }
    }
}
