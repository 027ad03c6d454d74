/*
 * Marks a class with one true or false flag, read back through ActiveInDesigner; subclasses
 * inherit the attribute, and it may appear once per class.
 */
using System;

namespace Xceed.SmartUI.Attributes
{
	#region ActiveInDesignerAttribute

	[AttributeUsage( AttributeTargets.Class, Inherited = true, AllowMultiple = false )]
	internal sealed class ActiveInDesignerAttribute : Attribute
	{
		public ActiveInDesignerAttribute( bool activeInDesigner )
		{
			m_activeInDesigner = activeInDesigner;
		}

		public bool ActiveInDesigner
		{
			get
			{
				return m_activeInDesigner;
			}
		}

		/// <summary>
		/// Shared instances for the two possible values.
		/// </summary>
		public static readonly ActiveInDesignerAttribute Yes = new ActiveInDesignerAttribute( true );
		public static readonly ActiveInDesignerAttribute No = new ActiveInDesignerAttribute( false );

		private bool m_activeInDesigner = false;
	}

	#endregion
}
