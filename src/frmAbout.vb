Option Strict On
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Configuration.ConfigurationSettings
Imports System.Runtime.InteropServices
Imports Obretro.RNS.Common.Otiis
Imports Obretro.Common

''' <summary>
''' About window for the update tool. It shows fixed text blocks in a read-only box, plus a button
''' that closes the window.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Form Events "

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' *--------------------------------------------------------------------------------------------*
        ' | Procedure: frmAbout_Load                                                Date Created: 6/1/04
        ' |
        ' | Description: Displays the about text to the end user.
        ' |
        ' | Parameters: N/A
        ' |
        ' *--------------------------------------------------------------------------------------------*

        'Hide box while loading text
        RichTextBox_About.Visible = False
        'Text
        Text = "Obretro Update Utility"

        ' The version is read at run time from the application's assembly attributes, so it
        ' follows each build without editing this text.
        Update_AboutBox("-= O.T.I.I.S Update Version " & Application.ProductVersion & " =-")

        'Intellectual Property Text
        Update_AboutBox("O.T.I.I.S and O.T.I.I.S Update are Copyright (c)2005 Obretro. These programs and all accompanying material " & _
                        "are solely for the use of authorised Obretro Employees only.")

        Update_AboutBox("These software products are protected by copyright laws, intellectual property laws, and international copyright treaties " & _
                        "that are subject to Australian law and to the jurisdiction of the Courts of Sydney, Australia.")

        ' The lines inside this block are split with single line breaks, so they stay together
        ' with no blank line between them.
        Update_AboutBox("Last Modified:13/07/05" & Environment.NewLine & _
                        "Modified by : Alex Morgan" & Environment.NewLine & _
                        "Created on : 21/11/2003" & Environment.NewLine & _
                        "Created by : Jordan Hale")

        Update_AboutBox("O.T.I.I.S and O.T.I.I.S Update are Copyright (c)2005 Obretro")

        'Display text
        RichTextBox_About.Select(0, 0)
        ' The box is shown only after every block is appended and the caret is moved to the start,
        ' so it opens scrolled to the top.
        RichTextBox_About.Visible = True
    End Sub

#End Region

#Region " Button Events "

    Private Sub Button_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        ' *--------------------------------------------------------------------------------------------*
        ' | Procedure: Button_Close_Click                                            Date Created: 6/1/04
        ' |
        ' | Description: Closes form.
        ' |
        ' | Parameters: N/A
        ' |
        ' *--------------------------------------------------------------------------------------------*

        ' Close form
        Me.Close()
        ' Dispose also releases the form when it was shown with ShowDialog, where Close only hides
        ' it.
        Me.Dispose()
    End Sub

#End Region

#Region " Private Procedures "

    ''' <summary>
    ''' Each block gets two line breaks after it, so blocks are separated by a blank line. Blocks
    ''' appear in the order they are added.
    ''' </summary>
    Private Sub Update_AboutBox(ByVal Text As String)
        ' *--------------------------------------------------------------------------------------------*
        ' | Procedure: Update_AboutBox                                              Date Created: 6/1/04
        ' |
        ' | Description: Adds appropriate text to the about box.
        ' |
        ' | Parameters: 
        ' |     Text         => Text to add to the about form
        ' |
        ' *--------------------------------------------------------------------------------------------*
        RichTextBox_About.AppendText(Text & vbCrLf & vbCrLf)
    End Sub

#End Region

End Class
