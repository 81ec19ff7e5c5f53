Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class MainTests

    ' Shows the form and opens the sample file the way the File > Open handler does.
    Private Shared Function OpenSample() As Main
        Dim form As New Main()
        form.Show()
        form.LoadResFile("reservations.xml")
        form.ListHotels()
        ' The form was shown above so these controls can be selected, and PerformClick only raises
        ' Click on a button that can be selected; enabling both lets the tests use search and the
        ' guest list straight after the file is opened.
        form.buttonSearch.Enabled = True
        form.ListBoxGuests.Enabled = True
        Return form
    End Function

    Private Shared Function Items(ByVal list As IList) As Object()
        ' Item collections are turned into arrays so that Assert.Equal compares them element by
        ' element.
        Return list.Cast(Of Object)().ToArray()
    End Function

    <Fact>
    Public Sub OpenListsTheHotelsOfTheLastFileOpened()
        ' A register with a single hotel, opened second, shows that listing hotels replaces the
        ' earlier two entries rather than adding to them.
        Dim other As String = Path.GetTempFileName()
        File.WriteAllText(other, "<register><hotel id=""Sea Inn""><guests/></hotel></register>")
        Using form As Main = OpenSample()
            Assert.Equal(New Object() {"Harbour View", "Park Lodge"}, Items(form.ComboHotel.Items))
            Assert.Equal("Harbour View", form.ComboHotel.Text)
            form.LoadResFile(other)
            form.ListHotels()
            Assert.Equal(New Object() {"Sea Inn"}, Items(form.ComboHotel.Items))
        End Using
        File.Delete(other)
    End Sub

    <Fact>
    Public Sub SearchByNameFindsTheGuestInTheChosenHotelOnly()
        Using form As Main = OpenSample()
            ' Index 1 is Park Lodge, the second hotel in the sample.
            form.ComboHotel.SelectedIndex = 1
            form.RadioButtonByName.Checked = True
            ' The name is written last name first, with stray spaces around the comma, and must
            ' still find only PL-201.
            form.TextBoxName.Text = " Smith ,Anna "
            form.buttonSearch.PerformClick()
            Assert.Equal(New Object() {"PL-201"}, Items(form.ListBoxGuests.Items))
        End Using
    End Sub

    <Fact>
    Public Sub SearchByDateFindsEveryGuestCheckingInThatDay()
        Using form As Main = OpenSample()
            ' The hotel is left at Harbour View, so only its guests for that day are expected.
            form.DateTimeCheckin.Value = New Date(2000, 2, 12)
            form.buttonSearch.PerformClick()
            Assert.Equal(New Object() {"HV-101", "HV-102"}, Items(form.ListBoxGuests.Items))
        End Using
    End Sub

    <Fact>
    Public Sub ClickingAGuestShowsItsRecord()
        Using form As Main = OpenSample()
            form.buttonSearch.PerformClick()
            form.ListBoxGuests.SelectedIndex = 1
            ' Setting SelectedIndex does not raise Click, so the protected Control.OnClick is
            ' invoked through reflection.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.ListBoxGuests, New Object() {EventArgs.Empty})
            Assert.Equal(New String() {"Peter", "John", "Brown", "14", "2000-02-12", "2", "S"},
                         New String() {form.TextBoxFirstName.Text, form.TextBoxMiddleName.Text, form.TextBoxLastName.Text,
                                       form.TextBoxRoomNbr.Text, form.TextBoxCheckinDate.Text, form.TextBoxNumNights.Text, form.TextBoxPreferred.Text})
        End Using
    End Sub

    <Fact>
    Public Sub FileExitClosesTheForm()
        Using form As Main = OpenSample()
            ' Closing a form that was shown with Show also disposes it.
            form.MenuItem3.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
