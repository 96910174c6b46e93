Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

' The page's client side in headless Chromium: the date picker, ShowError, DataTables and the
' report description that Search fills through the UpdatePanel.
Public Class BrowserTests
    <Fact>
    Sub PicksDatesWarnsAndDescribesTheReport()
        ' The test drives the Chromium installed under /usr/bin, with its chromedriver from the
        ' same folder.
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        ' A new temporary profile directory for each run keeps cookies, and so any session from an
        ' earlier run, away from this one.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--disable-component-update",
                             "--disable-sync", "--no-first-run", "--user-data-dir=" & IO.Directory.CreateTempSubdirectory().FullName)
        Seed(Day("10/03/2033"), Day("17/03/2033"), (Day("12/03/2033 09:00"), "A", "B1"))
        Using browser As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
            Dim wait As New WebDriverWait(browser, TimeSpan.FromSeconds(10))
            ' UpdatePanel postbacks replace the page's elements, so a wait that meets a replaced
            ' element tries again instead of failing.
            wait.IgnoreExceptionTypes(GetType(StaleElementReferenceException))
            browser.Navigate().GoToUrl(ReportUrl)
            ' Enter submits the sign-in form, and the sign-in sends the browser back to the report
            ' through ReturnUrl.
            browser.FindElement(By.Name("UserName")).SendKeys("nurse" & Keys.Enter)

            browser.FindElement(By.Id("txtFdate")).Click()
            wait.Until(Function(b) b.FindElement(By.Id("ui-datepicker-div")).Displayed)
            ' The assertion expects the picker to open on the current month, so day 15 must fill
            ' in the 15th of this month as dd/MM/yyyy.
            browser.FindElement(By.XPath("//div[@id='ui-datepicker-div']//a[text()='15']")).Click()
            Dim today = DateTime.Today
            Assert.Equal(Text(New DateTime(today.Year, today.Month, 15)), browser.FindElement(By.Id("txtFdate")).GetAttribute("value"))

            Dim script = DirectCast(browser, IJavaScriptExecutor)
            ' A flag on window lasts only as long as the page is not reloaded, and it is checked
            ' after the search.
            script.ExecuteScript("window.beforeSearch = true;")
            script.ExecuteScript("$('#txtFdate').val('17/03/2033'); $('#txtTdate').val('10/03/2033'); $('#btnRptrSearch').click();")
            ' ShowError shows as a jQuery UI dialog, and the reversed range 17/03 to 10/03 must
            ' raise it.
            wait.Until(Function(b) b.FindElements(By.ClassName("ui-dialog")).Any(Function(d) d.Text.Contains("Please select a valid date range")))

            script.ExecuteScript("$('#txtFdate').val('10/03/2033'); $('#txtTdate').val('17/03/2033'); $('#btnRptrSearch').click();")
            wait.Until(Function(b) b.FindElement(By.Id("reportDescription")).Text = "Pending Surgery Report From:10/03/2033 To:17/03/2033")
            ' DataTables wraps the grid in grdBagStatus_wrapper, and 11 header cells there show
            ' that it has been applied to the refreshed grid.
            wait.Until(Function(b) b.FindElements(By.CssSelector("#grdBagStatus_wrapper thead th")).Count = 11)
            Assert.True(CBool(script.ExecuteScript("return window.beforeSearch === true;")), "Search reloaded the page instead of the UpdatePanel")
        End Using
    End Sub
End Class
