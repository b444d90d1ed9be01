Imports System.Web
Imports System.Net.Mail
