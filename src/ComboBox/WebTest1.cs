/*
 * Runs a coded Silverlight test step that opens the test page and selects "Second" in its first
 * combobox, through page objects created lazily.
 */
using ArtOfTest.WebAii;
using ArtOfTest.WebAii.Controls;
using ArtOfTest.WebAii.Controls.HtmlControls;
using ArtOfTest.WebAii.Core;
using ArtOfTest.WebAii.Design;
using ArtOfTest.WebAii.Design.Execution;
using ArtOfTest.WebAii.Silverlight;
using ArtOfTest.WebAii.Silverlight.UI;
using ArtOfTest.WebAii.TestTemplates;
using System.Collections.Generic;

namespace Combobox
{
    public class WebTest1 : BaseWebAiiTest
    {
        private Pages _pages;
        public Pages Pages
        {
            get
            {
                // Pages is created on first use with Manager.Current and then reused for this test
                // instance.
                if (_pages == null)
                {
                    _pages = new Pages(Manager.Current);
                }
                return _pages;
            }
        }

        [CodedStep(@"New Coded Step", RequiresSilverlight = true)]
        public void WebTest1_CodedStep()
        {
            // Navigation comes first because the later lookups search the active browser.
            ActiveBrowser.NavigateTo("http://localhost:9595/SilverlightApplicationTestPage.html");
            IList<ComboBoxItem> items = Pages.SilverlightApplication.SilverlightApp.Item0Combobox.Items;
            Pages.SilverlightApplication.SilverlightApp.Item0Combobox.SelectItemByText(true, "Second");
        }
    }
}
