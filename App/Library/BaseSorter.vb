Option Strict On
Option Explicit On 
Imports System.ComponentModel

Namespace Library

    ''' <summary>
    ''' This is the base for property grid converters that fix the display order of properties. A
    ''' subclass sets SortOrder in its constructor.
    ''' </summary>
    Public MustInherit Class BaseSorter
        Inherits ExpandableObjectConverter

        Protected SortOrder() As String

        Public Overrides Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' This gets the value's properties, filtered by the grid's attributes, and returns them
        ''' reordered. Names in SortOrder come first in that order, and the rest follow sorted by
        ''' name.
        ''' </summary>
        Public Overrides Function GetProperties(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal value As Object, ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection
            Dim collection As PropertyDescriptorCollection = TypeDescriptor.GetProperties(value, attributes)
            'Return an ordered collection of properties
            Return collection.Sort(SortOrder)

        End Function

    End Class


    Public Class PropertyClassSorter
        Inherits BaseSorter
        'This TypeConvertor class allows the properties displayed using Propertygrid to have an author defined Sort ordering

        'Just like being able to set the Index of fields in the displayed structure -- or like setting the Tab order of Forms/Menus -- you will be able to set the display ordering here

        Public Sub New()
            ' Entries must match property names exactly; a name with no matching property is
            ' skipped.
            SortOrder = New String() {"Name", "Company", "Department", "Email", "Telephone", "EditingChangesOwnership"}
        End Sub
    End Class


    'Another example to show that overriding the type descriptor sorting function will work on any data displayed in the Propertygrid - the display list box can be manipulated and exactly the order you want can be achieved
    Public Class DateTimeFormat
        Inherits StringConverter

        Dim FormatNames() As String = {"Short", "Long"}

        Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection

            Return New TypeConverter.StandardValuesCollection(FormatNames)

        End Function

        ''' <summary>
        ''' Together with GetStandardValuesSupported, this makes the grid offer a drop-down that
        ''' accepts only the listed values.
        ''' </summary>
        Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function

    End Class

    Public Class ChartType
        Inherits StringConverter

        ''' <summary>
        ''' The order here is the order shown in the drop-down.
        ''' </summary>
        Dim TypeNames() As String = {"Lines", "Bar", "Area", "Scatter", "Pie"}

        Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection

            Return New TypeConverter.StandardValuesCollection(TypeNames)

        End Function

        Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function

    End Class

End Namespace
