Imports System.collections.generic
Imports System.Data.SqlClient
