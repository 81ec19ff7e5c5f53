' A Windows Forms reservation desk that loads an XML guest register chosen by the user and
' searches it with XPath. Opening a file loads it into the shared xmlDoc, fills the hotel combo
' with hotel ids and only then enables the search controls. A search lists the ids of the selected
' hotel's guests matching a name or check-in date. Clicking an id shows that guest's fields.
Imports System.Xml
Imports System.Xml.XPath
Imports System.IO
Partial Public Class Main

    ''' <summary>
    ''' Path chosen in the dialog; also quoted in the load error message.
    ''' </summary>
    Public resFile As String
    ''' <summary>
    ''' Single document that every query navigates; each Load replaces its content.
    ''' </summary>
    Public xmlDoc As XmlDocument
    Public resDoc As XmlDocument

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        xmlDoc = New XmlDocument()
        ' With no resolver, loading does not fetch external resources such as DTDs or external
        ' entities.
        xmlDoc.XmlResolver = Nothing
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.DefaultExt = ".xml"
        OpenFileDialog1.Filter = "Reservation files (*.xml)|*.xml"
        ' The dialog starts in the folder of the running assembly.
        OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        ' Cancelling leaves the loaded document, title and controls as they were.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        resFile = OpenFileDialog1.FileName
        If resFile = "" Then
            Me.Text = "ReservationsDesk 2 (no file loaded)"
        Else
            Me.Text = "ReservationsDesk 2 (file: " + resFile + ")"
            ' Loading must come before ListHotels, which reads xmlDoc. LoadResFile reports XML
            ' errors itself and returns, so the steps below still run.
            LoadResFile(resFile)
            ListHotels()
            buttonSearch.Enabled = True
            ComboHotel.Enabled = True
            ListBoxGuests.Enabled = True
        End If

    End Sub

    Public Sub LoadResFile(ByVal file As String)
        Try
            ' Only XmlException is caught here; any other load error propagates to the menu
            ' handler.
            xmlDoc.Load(file)
        Catch ex As XmlException
            MsgBox("The application was unable to load the specified XML file '" + resFile + "'. The file may be corrupt, or may be from an invalid source. Please select a new file.")
        End Try
    End Sub

    Private Sub TextBoxRoomNbr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRoomNbr.TextChanged

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub
    Private Sub buttonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSearch.Click
        ExecuteQuery()
    End Sub

    Private Sub ExecuteQuery()
        Try
            Dim query, date_start As String
            Dim name_arr As String()
            Dim guest_first_name, guest_last_name, return_value As String
            Dim guests As XPathNodeIterator
            Dim nav As XPathNavigator
            nav = xmlDoc.CreateNavigator()
            If (RadioButtonByName.Checked) Then
                ' Names are entered as "Last, First": "Doe , Jane" gives lastname "Doe" and
                ' firstname "Jane" after trimming.
                name_arr = Split(TextBoxName.Text, ",")
                guest_last_name = Trim(name_arr(0))
                guest_first_name = Trim(name_arr(1))
                ' Doubled quotes become literal quotes. Hotel "H1" with the name above builds
                ' /register/hotel[@id = "H1"]/guests/guest[firstname = "Jane" and lastname =
                ' "Doe"].
                query = "/register/hotel[@id = """ + ComboHotel.Text + """]"
                query += "/guests/guest[firstname = """ + guest_first_name + """"
                query += " and lastname = """ + guest_last_name + """]"
            Else
                ' The picker's display text is compared as a string, so checkindate values must
                ' match that exact format.
                date_start = DateTimeCheckin.Text
                query = "/register/hotel[@id = """ + ComboHotel.Text + """]"
                query += "/guests/guest[checkindate = """ + date_start + """]"
                'search by date
            End If

            ' Find all the guests that match the selection criteria.
            guests = nav.Select(query)

            ' Old results are cleared before counting, so an empty search leaves the list empty.
            ListBoxGuests.Items.Clear()
            If (guests.Count = 0) Then
                MsgBox("No guest records were found for the given search criteria.", , "No Records Found")
            Else
                While guests.MoveNext()
                    return_value = ReturnGuestID(guests)
                    ListBoxGuests.Items.Add(return_value)
                End While
            End If
        Catch ex As Exception
            MsgBox("An error occurred while querying the source XML document." + vbCrLf + vbCrLf + "Error: " + ex.Message)
        End Try

    End Sub

    Public Function ReturnGuestID(ByVal iterator As XPathNodeIterator) As String
        Try
            ' The first attribute of the guest element is taken as its id, whatever its name.
            ' MoveToParent then returns the navigator to the guest element.
            iterator.Current.MoveToFirstAttribute()
            ReturnGuestID = iterator.Current.Value
            iterator.Current.MoveToParent()
        Catch ex As Exception
            MsgBox("An error occurred while retrieving the id attribute of the guest element." + vbCrLf + vbCrLf + "Error: " + ex.Message)
        End Try
    End Function

    Public Sub ListHotels()
        Try
            Dim hotels As XPathNodeIterator
            Dim nav As XPathNavigator
            nav = xmlDoc.CreateNavigator()
            ' Selects each hotel's id attribute in document order.
            hotels = nav.Select("/register/hotel/@id")
            ComboHotel.Items.Clear()
            While hotels.MoveNext()
                ComboHotel.Items.Add(hotels.Current.Value)
            End While
            ' Selecting the first hotel gives ComboHotel.Text a value for the queries that follow.
            If (Not ComboHotel.Items.Count = 0) Then
                ComboHotel.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox("An error occurred while retrieving the hotel elements." + vbCrLf + vbCrLf + "Error: " + ex.Message)
        End Try
    End Sub

    Public Sub DisplayGuestInfo(ByVal id As String)
        Try
            Dim nav As XPathNavigator
            Dim guests As XPathNodeIterator
            nav = xmlDoc.CreateNavigator()
            ' Ids are matched across all hotels, and the first matching guest is the one shown.
            guests = nav.Select("/register/hotel/guests/guest[@id = """ + id + """]")
            guests.MoveNext()
            ' Children are read by position: firstname, middlename, lastname, room, check-in date,
            ' nights, preferred. A guest element with its children in another order fills the
            ' wrong boxes.
            guests.Current.MoveToFirstChild()
            TextBoxFirstName.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxMiddleName.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxLastName.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxRoomNbr.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxCheckinDate.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxNumNights.Text = guests.Current.Value
            guests.Current.MoveToNext()
            TextBoxPreferred.Text = guests.Current.Value
        Catch ex As Exception
            MsgBox("An error occurred while retrieving the guest node elements" + vbCrLf + vbCrLf + "Error: " + ex.Message)
        End Try
    End Sub
    '///// GUI EVENTS
    Private Sub ListBoxGuests_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxGuests.SelectedIndexChanged

    End Sub

    Private Sub ListBoxGuests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxGuests.Click
        ' The selected item is an id string added by ExecuteQuery.
        DisplayGuestInfo(CStr(ListBoxGuests.SelectedItem))
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub
End Class
