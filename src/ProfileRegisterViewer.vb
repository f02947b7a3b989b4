Public Class ProfileRegisterViewer


    '"Profile Viewer" object has multiple components: 
    '1. A "Title" display showing above. 
    '2. A "Detail" display showing below the title. 
    '3. A "Selector Button" to change the profile. 
    '4. A "Save" display. 


    '###############################################################################################################
    '                               Register Properties
    '############################################################################################################### 


    ''' <summary>
    ''' The profile Number to show
    ''' </summary>
    Public profileNum As Integer = 0

    ''' <summary>
    ''' A String contains the Current profile register command.
    ''' Correspond to the current profile num 
    ''' </summary>
    Public profileRegister As String = "N/A"

    Public Property profileSaveStatus As Boolean = False

#Disable Warning IDE1006 ' Naming Styles

    '###############################################################################################################
#Enable Warning IDE1006 ' Naming Styles




#Region "Events"

    ''' <summary>
    ''' Raised only when the select button is clicked; the host chooses the new profile, and this
    ''' panel changes nothing itself.
    ''' </summary>
    Public Event SelectProfile As EventHandler


    Private Sub ProfileSelectBtn_Click(sender As Object, e As EventArgs) Handles ProfileSelectBtn.Click
        ' Sender is this viewer, so a host with several panels can tell which one asked; with no
        ' handler attached nothing happens.
        RaiseEvent SelectProfile(Me, EventArgs.Empty)
    End Sub


#End Region

End Class
