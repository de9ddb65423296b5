Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module ShopSearch

    ''' <summary>
    ''' Checks the location against five chain names in a fixed order, so the first match wins. Each
    ''' match sets ShopName and CompanyID as side effects. When nothing matches, it returns an empty
    ''' string and leaves Common.oClsShop unchanged.
    ''' </summary>
    Public Function GetShopSearch(oLocation As String) As String
        Dim sQuery As String = ""
        Dim tempShopName As String = ""

        ' Upper-casing lets Contains and Replace match regardless of input case. The later ToLower
        ' is needed because ToTitleCase leaves all-capital words as they are.
        oLocation = oLocation.ToUpper()

        If oLocation.Contains("CALIBER") Then
            'Shop Name
            sQuery = "Caliber Collision"
            ' For example, "CALIBER - DENVER NORTH" loses the chain word and every hyphen, giving
            ' "DENVER NORTH" and then "Denver North". Hyphens inside the shop's own name are
            ' stripped as well.
            tempShopName = oLocation.Replace("CALIBER", String.Empty).Replace("-", String.Empty).Trim()
            Common.oClsShop.ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(tempShopName.ToLower)
            'Company
            Common.oClsShop.CompanyID = 52
        ElseIf oLocation.Contains("GERBER") Then
            'Shop Name
            sQuery = "Gerber Collision and Glass"
            tempShopName = oLocation.Replace("GERBER", String.Empty).Replace("-", String.Empty).Trim()
            Common.oClsShop.ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(tempShopName.ToLower)
            'Company
            Common.oClsShop.CompanyID = 55
        ElseIf oLocation.Contains("CARSTAR") Then
            'Shop Name
            sQuery = "Carstar"
            tempShopName = oLocation.Replace("CARSTAR", String.Empty).Replace("-", String.Empty).Trim()
            Common.oClsShop.ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(tempShopName.ToLower)
            'Company
            Common.oClsShop.CompanyID = 60
        ElseIf oLocation.Contains("KAIZEN") Then
            'Shop Name
            sQuery = "Kaizen Collision Center"
            tempShopName = oLocation.Replace("KAIZEN", String.Empty).Replace("-", String.Empty).Trim()
            Common.oClsShop.ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(tempShopName.ToLower)
            'Company
            Common.oClsShop.CompanyID = 61
        ElseIf oLocation.Contains("CRASH CHAMPIONS") Then
            ' The string is split on single spaces, so a double space leaves an empty entry in the
            ' list. Each Remove drops only the first exact match of its word.
            Dim shopParts As New List(Of String)
            shopParts.AddRange(oLocation.Split(" "c))

            'Clean up unwanted parts immediately
            shopParts.Remove("CRASH")
            shopParts.Remove("CHAMPIONS")

            'Handle shop number, if present
            If shopParts.Count > 0 AndAlso shopParts(0).StartsWith("#") Then
                ' For example, "CRASH CHAMPIONS #123 AURORA" leaves ["#123","AURORA"], so ShopNo
                ' becomes "123" and ShopName "Aurora". The first remaining part is dropped even
                ' without a "#", so "CRASH CHAMPIONS AURORA WEST" gives "West".
                Common.oClsShop.ShopNo = shopParts(0).Substring(1)
            End If
            'Remove shop number from the list regardless of whether it was found
            If shopParts.Count > 0 Then shopParts.RemoveAt(0)

            'Build ClsShop.ShopName by joining the remaining parts
            Common.oClsShop.ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(String.Join(" ", shopParts.ToArray).ToLower)
            sQuery = "Crash Champions"
            'Company
            Common.oClsShop.CompanyID = 62
        End If

        Return sQuery
    End Function

    ''' <summary>
    ''' Shows a modal picker over at most the first ten results and returns the chosen token. It
    ''' returns Nothing when the user presses "Not listed" or closes the form. Display rows are
    ''' built in the same order as results, so the list index maps straight back to results(index).
    ''' </summary>
    Private Function ShowBusinessSelectionDialog(results As JToken) As JToken
        Dim names As New List(Of String)()
        Dim maxResults As Integer = Math.Min(results.Count, 10) ' Limit to top 10 results

        For i As Integer = 0 To maxResults - 1
            Dim place As JToken = results(i)
            ' A missing name or address gets placeholder text, and the rating is appended only
            ' when present.
            Dim name As String = If(place("name")?.ToString(), "Unknown Business")
            Dim address As String = If(place("formatted_address")?.ToString(), "Address not available")
            Dim rating As String = place("rating")?.ToString()

            ' Create a formatted string for each result
            Dim displayText As String
            If Not String.IsNullOrEmpty(rating) Then
                displayText = $"{name} - {address} (Rating: {rating})"
            Else
                displayText = $"{name} - {address}"
            End If

            names.Add(displayText)
        Next

        ' Create the selection form
        Dim selectionForm As New Form With {
            .Text = "Select from the list of local shops found",
            .Size = New System.Drawing.Size(600, 300),
            .StartPosition = FormStartPosition.CenterParent
        }

        Dim listBox As New ListBox With {
            .Dock = DockStyle.Fill,
            .DataSource = names
        }
        selectionForm.Controls.Add(listBox)

        ' Create bottom panel for buttons
        Dim buttonPanel As New Panel With {
            .Dock = DockStyle.Bottom,
            .Height = 40
        }

        ' Add OK button
        Dim okButton As New Button With {
            .Text = "Select",
            .DialogResult = DialogResult.OK,
            .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right,
            .Location = New System.Drawing.Point(buttonPanel.Width - 160, 10),
            .Size = New System.Drawing.Size(70, 25)
        }

        ' Add Cancel button
        Dim cancelButton As New Button With {
            .Text = "Not listed",
            .DialogResult = DialogResult.Cancel,
            .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right,
            .Location = New System.Drawing.Point(buttonPanel.Width - 85, 10),
            .Size = New System.Drawing.Size(70, 25)
        }

        buttonPanel.Controls.Add(okButton)
        buttonPanel.Controls.Add(cancelButton)
        ' Adding the panel after the Fill-docked list box puts it later in the control collection.
        ' Docking then places the bottom panel first, and the list box fills only the space above
        ' it.
        selectionForm.Controls.Add(buttonPanel)

        ' Show dialog and return selected business
        Dim selectedIndex As Integer = If(selectionForm.ShowDialog() = DialogResult.OK, listBox.SelectedIndex, -1)
        ' SelectedIndex is captured before the form is disposed. Any result other than OK becomes
        ' -1, which returns Nothing.
        selectionForm.Dispose()
        If selectedIndex >= 0 Then
            Return results(selectedIndex)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True only when Places reports status OK and the chosen result has been processed. A
    ''' non-OK status or a cancelled picker gives False. Any exception, including an OK response
    ''' with an empty results array, is shown in a message box and also gives False.
    ''' </summary>
    Public Async Function SearchPlaceAsync(query As String) As Task(Of Boolean)
        ' API key for Google Places - consider moving to configuration
        Dim apiKey As String = "YOUR_GOOGLE_PLACES_API_KEY"

        Using client As New HttpClient()
            Try
                ' Get user's location
                Dim location As String = Await GetUserLocationAsync()

                ' Build URL with user's location if available
                Dim requestUrl As String
                ' With a location, the search is limited to a 10000-metre radius around the
                ' "lat,lon" point; otherwise the text search runs unbiased. Only the query is
                ' URL-escaped.
                If Not String.IsNullOrEmpty(location) Then
                    requestUrl = $"https://maps.googleapis.com/maps/api/place/textsearch/json?query={Uri.EscapeDataString(query)}&location={location}&radius=10000&key={apiKey}"
                Else
                    requestUrl = $"https://maps.googleapis.com/maps/api/place/textsearch/json?query={Uri.EscapeDataString(query)}&key={apiKey}"
                End If

                Dim response = Await client.GetAsync(requestUrl)
                Dim responseContent = Await response.Content.ReadAsStringAsync()
                Dim jsonObject = JObject.Parse(responseContent)

                If jsonObject("status").ToString() = "OK" Then
                    Dim results = jsonObject("results")
                    Dim selectedResult As JToken

                    ' Let user select if multiple results are returned
                    If results.Count > 1 Then
                        ' The picker appears only for two or more results; a single result is used
                        ' directly.
                        selectedResult = ShowBusinessSelectionDialog(results)
                        If selectedResult Is Nothing Then
                            Return False ' User cancelled
                        End If
                    Else
                        selectedResult = results(0)
                    End If

                    ' Errors inside ProcessBusinessResult or GetPlaceDetails reach the Catch
                    ' below. A failed phone lookup stops before the shop record is written.
                    Await ProcessBusinessResult(selectedResult, apiKey)

                    ' Search was successful
                    Return True
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Using

        ' If we get here, something went wrong with the search
        Return False
    End Function

    ''' <summary>
    ''' Example: "123 Main St, Denver, CO 80202, USA" splits into four parts, giving Address "123
    ''' Main St", City "Denver", State "CO" and Zip "80202". With fewer than three comma parts, only
    ''' Address is set and the other three stay empty.
    ''' </summary>
    Private Async Function ProcessBusinessResult(result As JToken, apiKey As String) As Task
        ' Get address components
        Dim fullAddress As String = If(result("formatted_address")?.ToString(), "")
        Dim city As String = ""
        Dim state As String = ""
        Dim zip As String = ""

        ' Parse address components
        Dim addressParts As New List(Of String)
        addressParts.AddRange(fullAddress.Split(","))

        ' Split always returns at least one element, even for an empty string, so index 0 is
        ' always valid.
        fullAddress = addressParts(0)
        If addressParts.Count >= 3 Then
            ' Only the fourth part is removed; parts beyond index 2 are never read anyway.
            If addressParts.Count > 3 Then
                addressParts.RemoveAt(3)
            End If
            city = addressParts(1).Trim()

            ' Last part usually contains state and zip
            Dim stateZip = addressParts(2).Trim().Split(" "c)
            ' State and zip are taken from the first two space-separated tokens, and any further
            ' tokens are ignored.
            If stateZip.Length >= 2 Then
                state = stateZip(0)
                zip = stateZip(1)
            End If
        End If

        'Get Phone Number
        Dim placeId As String = result("place_id")?.ToString()
        Dim placeDetails As Dictionary(Of String, String)
        If Not String.IsNullOrEmpty(placeId) Then
            placeDetails = Await GetPlaceDetails(placeId, apiKey)

        Else
            ' Without a place_id, a "Phone" entry is still supplied so the lookup at the With
            ' block cannot fail on a missing key.
            placeDetails = New Dictionary(Of String, String) From {{"Phone", ""}}
        End If

        With Common.oClsShop
            .Address = fullAddress
            .City = city
            .State = state
            .Zip = zip
            .Phone1 = placeDetails("Phone")
            ' The Places name replaces the ShopName that GetShopSearch derived, and a missing name
            ' gives an empty string.
            .ShopName = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(If(result("name")?.ToString?.ToLower, ""))
        End With
    End Function

    ''' <summary>
    ''' Requests only formatted_phone_number and always returns a dictionary holding a "Phone" key.
    ''' The value is empty when the status is not OK and Nothing when the field is absent. Network
    ''' or parse errors propagate to the caller.
    ''' </summary>
    Private Async Function GetPlaceDetails(placeId As String, apiKey As String) As Task(Of Dictionary(Of String, String))
        Dim requestUrl As String = $"https://maps.googleapis.com/maps/api/place/details/json?place_id={placeId}&fields=formatted_phone_number&key={apiKey}"

        Using client As New HttpClient()
            Dim response = Await client.GetAsync(requestUrl)
            Dim responseContent = Await response.Content.ReadAsStringAsync()
            Dim jsonObject = JObject.Parse(responseContent)

            If jsonObject("status").ToString() = "OK" Then
                Dim phoneNumber As String = jsonObject("result")("formatted_phone_number")?.ToString()

                Return New Dictionary(Of String, String) From {{"Phone", phoneNumber}}
            End If
        End Using

        Return New Dictionary(Of String, String) From {{"Phone", ""}}
    End Function

    ''' <summary>
    ''' Returns "lat,lon" from IP-based geolocation, or Nothing on a non-success status or any
    ''' error, including the five-second timeout. SearchPlaceAsync treats Nothing as no location.
    ''' </summary>
    Private Async Function GetUserLocationAsync() As Task(Of String)
        Try
            Using client As New HttpClient()
                ' Set a timeout for the request
                client.Timeout = TimeSpan.FromSeconds(5)

                ' Try IP-based geolocation
                Dim response = Await client.GetAsync("http://ip-api.com/json/")
                Dim responseContent = Await response.Content.ReadAsStringAsync()
                Dim jsonObject = JObject.Parse(responseContent)

                If jsonObject("status").ToString() = "success" Then
                    Dim latitude = jsonObject("lat").ToString()
                    Dim longitude = jsonObject("lon").ToString()
                    Return $"{latitude},{longitude}"
                End If
            End Using
        Catch ex As Exception
            ' Silently fail for location services - just log the error
            Console.WriteLine($"Location detection failed: {ex.Message}")
        End Try

        ' Return Nothing if the location could not be found
        Return Nothing
    End Function

End Module
