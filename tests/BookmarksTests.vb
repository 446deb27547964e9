Imports NUnit.Framework
Imports Selteto_Bookmarks

''' <summary>
''' Drives Selteto Bookmarks through its default form instances; UITest's setup has already emptied
''' HOME, and with it the data folder, so each test starts with no bookmarks.
''' </summary>
Public Class BookmarksTests
    Inherits UITest

    ''' <summary>
    ''' Gives the program's My.Forms, whose default instances are the same ones Form1 and Form2 open
    ''' with Form2.Show and Form4.Show, so a test can reach forms it never created.
    ''' </summary>
    Private ReadOnly Property Forms As Global.Selteto_Bookmarks.My.MyProject.MyForms
        Get
            Return Global.Selteto_Bookmarks.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Form4 reaches the main window even when no test showed it; the next test starts a new one.
    ''' </summary>
    <TearDown>
    Public Sub ForgetMainWindow()
        ' A Form1 that Form4 created but nobody showed is not in Application.OpenForms, so
        ' UITest's CloseForms would leave it for the next test.
        Forms.Form1 = Nothing
    End Sub

    ''' <summary>
    ''' Maps each listed title to its picture key. Titles come from distinct file names, so
    ''' ToDictionary meets no repeated key.
    ''' </summary>
    Private Function Listed(main As Form1) As Dictionary(Of String, String)
        Return main.ListView1.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.ImageKey)
    End Function

    <Test>
    Public Sub Main_window_lists_each_bookmark_with_the_picture_of_its_kind()
        ' Site's target has no extension, so kind gives unknown. EDITOR.EXE is lowered to .exe
        ' before matching, which gives run.
        IO.File.WriteAllText(Data & "/Site.bookmark", "http://example.com/")
        IO.File.WriteAllText(Data & "/Editor.bookmark", "/opt/editor/EDITOR.EXE")
        IO.File.WriteAllText(Data & "/Beach.bookmark", "/home/me/beach.jpg")
        IO.File.WriteAllText(Data & "/Notes.bookmark", "/home/me/notes.txt")
        IO.File.WriteAllText(Data & "/Film.bookmark", "/home/me/film.mp4")
        Forms.Form1.Show()
        Assert.That(Listed(Forms.Form1), [Is].EquivalentTo(New Dictionary(Of String, String) From {
            {"Site", "unknown"}, {"Editor", "run"}, {"Beach", "image"}, {"Notes", "text"}, {"Film", "video"}}))
    End Sub

    <Test>
    Public Sub Adding_a_web_bookmark_saves_its_address_and_lists_it_at_once()
        Forms.Form1.Show()
        ' Button20 on Form1 shows Form2. Button20 on Form2 sets path to empty and webpath to the
        ' address, so Form4 treats it as a web bookmark and keeps Label2 hidden.
        Forms.Form1.Button20.PerformClick()
        Forms.Form2.name1.Text = "http://example.com/news"
        Forms.Form2.Button20.PerformClick()
        Dim stage2 = Forms.Form4
        Assert.That(stage2.Label2.Visible, [Is].False)
        stage2.name1.Text = "News"
        stage2.Button20.PerformClick()
        Assert.That(IO.File.ReadAllText(Data & "/News.bookmark"), [Is].EqualTo("http://example.com/news"))
        ' Form4 wrote News.bookmark and then called Form1.New1, so the open list already holds the
        ' new title.
        Assert.That(Listed(Forms.Form1).Keys, [Is].EquivalentTo({"News"}))
        ' A title that no file name can hold as it is.
        Forms.Form1.Button20.PerformClick()
        Forms.Form2.name1.Text = "http://example.com/faq"
        Forms.Form2.Button20.PerformClick()
        Forms.Form4.name1.Text = "Q/A"
        ' The slash cannot be in a file name, and the assertion shows it becomes an underscore:
        ' Q/A is saved as Q_A.bookmark.
        Forms.Form4.Button20.PerformClick()
        Assert.That(IO.File.ReadAllText(Data & "/Q_A.bookmark"), [Is].EqualTo("http://example.com/faq"))
    End Sub

    <Test>
    Public Sub An_empty_or_placeholder_title_saves_nothing_and_still_closes()
        ' Both the empty title and Form4's own placeholder are refused. Each still closes the
        ' form, and the check after the loop shows that neither saved a file.
        For Each title In {"", "Click here to write the bookmark title."}
            Module1.path = ""
            Module1.webpath = "http://example.com/"
            ' Uses a new Form4 rather than the default instance, with Module1 set by hand as Form2
            ' sets it for a web bookmark.
            Dim stage2 As New Form4
            stage2.Show()
            stage2.name1.Text = title
            stage2.Button20.PerformClick()
            Assert.That(stage2.IsDisposed, title)
        Next
        Assert.That(IO.Directory.GetFiles(Data, "*.bookmark"), [Is].Empty)
    End Sub

    <Test>
    Public Sub Adding_a_file_bookmark_offers_its_name_and_saves_its_path()
        Dim file = Home & "/report.txt"
        IO.File.WriteAllText(file, "figures")
        Forms.Form1.Show()
        Forms.Form1.Button20.PerformClick()
        ' Answer arms a timer. Once Button1 opens the file dialog modally, it types the path into
        ' the dialog's name box and presses Open.
        Answer(file)
        Forms.Form2.Button1.PerformClick()
        Dim stage2 = Forms.Form4
        ' For a file bookmark, Form4 offers the file name without its extension as the title and
        ' shows Label2.
        Assert.That(stage2.name1.Text, [Is].EqualTo("report"))
        Assert.That(stage2.Label2.Visible)
        stage2.Button20.PerformClick()
        Assert.That(IO.File.ReadAllText(Data & "/report.bookmark"), [Is].EqualTo(file))
        ' kind maps .txt to text.
        Assert.That(Listed(Forms.Form1)("report"), [Is].EqualTo("text"))
    End Sub

    <Test>
    Public Sub Choosing_a_bookmark_starts_its_target()
        ' The target is an executable shell script that writes the marker when it runs.
        ' Process.Start on the stored path therefore leaves a file the test can wait for.
        WriteProbe(Home & "/tool.sh", Home & "/started")
        IO.File.WriteAllText(Data & "/Tool.bookmark", Home & "/tool.sh")
        Forms.Form1.Show()
        ' The handler reads SelectedItems(0), so the single listed item must be selected before
        ' the event is raised.
        Forms.Form1.ListView1.Items(0).Selected = True
        Raise(Forms.Form1.ListView1, "OnItemActivate", EventArgs.Empty)
        Assert.That(WaitFor(Function() IO.File.Exists(Home & "/started")))
    End Sub
End Class
