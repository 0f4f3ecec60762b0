''' <summary>
''' Places GSGameMenu centred horizontally at the top of the primary screen; for example,
''' screenWidth 1920 and a menu width of 1200 give X = 360. It then assigns up to seven theme PNGs
''' from RootPathMainTheme as backgrounds of the menu and its panels. Each image is applied only
''' when its file exists, so a missing file leaves that control's designer background in place.
''' Image.FromFile keeps each file locked for as long as the image is in use.
''' </summary>
Module InitializeGUI

    'This module is intended to initialize and pre-customize some parts of the GUI
    Public Sub InitialiizeGUI()
        '-----------------------------------------------------------------------------------------MAIN MENU
        GSGameMenu.Location = New Point((screenWidth - GSGameMenu.Width) / 2, 0)

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "GameMenu.png") Then
            GSGameMenu.BackgroundImage = Image.FromFile(RootPathMainTheme & "GameMenu.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "TimeDisplay.png") Then
            GSGameMenu.TimeRemainingPan.BackgroundImage = Image.FromFile(RootPathMainTheme & "TimeDisplay.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "PCnumber.png") Then
            GSGameMenu.PCNumberPan.BackgroundImage = Image.FromFile(RootPathMainTheme & "PCnumber.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "PlayerStat.png") Then
            GSGameMenu.PlayerStatPan.BackgroundImage = Image.FromFile(RootPathMainTheme & "PlayerStat.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "IconFrame.png") Then
            GSGameMenu.GameIconsFramePn.BackgroundImage = Image.FromFile(RootPathMainTheme & "IconFrame.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "searchbar.png") Then
            GSGameMenu.SearchBarPn.BackgroundImage = Image.FromFile(RootPathMainTheme & "searchbar.png")
        End If

        If My.Computer.FileSystem.FileExists(RootPathMainTheme & "BottomTool.png") Then
            GSGameMenu.BottomToolPan.BackgroundImage = Image.FromFile(RootPathMainTheme & "BottomTool.png")
        End If

    End Sub
End Module
