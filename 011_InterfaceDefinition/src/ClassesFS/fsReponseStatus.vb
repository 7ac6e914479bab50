' Response status codes. An unassigned variable of this type holds 0, which is none of these
' members.
Imports System
Imports System.Runtime.Serialization


Namespace ClassesFS

    Public Enum fsReponseStatus
        <DataMember()> _NA = -1
        <DataMember()> OK = 1
        <DataMember()> Errors = 900
        <DataMember()> AccessNotAllowed = 500

    End Enum


End Namespace
