/*
 * Presents a SmartItemCollection as a read-only enumerable whose contents depend on a mode chosen
 * at construction: only visible items, top-level items of a given type, or items of a given type
 * including nested child items. SmartItemList stores the collection and the mode, plus the type
 * and inherit flag that its internal setters supply for the type modes. GetEnumerator builds a
 * fresh enumerator from these on each call. Count and IsEmpty both work by running such an
 * enumerator, and Count keeps its first result.
 */
using System;
using System.Collections;

namespace Xceed.SmartUI
{
	public sealed class SmartItemList: IEnumerable
	{
		#region Enumerators

		internal class VisibleItemsEnumerator : IEnumerator
		{
			#region Construction

			public VisibleItemsEnumerator( SmartItemCollection items )
			{
				m_smartItems = items;
			}

			#endregion

			#region Public Members

			#region GetEnumerator() Implementation

			/// <summary>
			/// Skips items whose IsVisible is false. Example with A visible, B hidden and C
			/// visible: the first call lands on index 0, the second skips B to index 2, and the
			/// third returns false because index 2 is count - 1. The early check also makes an
			/// empty collection return false at once.
			/// </summary>
			public bool MoveNext()
			{
				int count = m_smartItems.Count;

				if ( m_index >= count - 1 )
				{
					return false;
				}

				m_index++;

				while ( m_index < count )
				{
					if( m_smartItems[ m_index ].IsVisible )
					{
						return true;
					}

					m_index++;
				}

				return false;
			}

			public void Reset()
			{ 
			  m_index = -1; 
			}

			public object Current
			{ 
			  get 
			  { 
			  	// Before the first successful MoveNext the index is still -1.
			  	return m_smartItems[ m_index ]; 
			  }
		    }

			#endregion


			#endregion

			#region Private Members

			private SmartItemCollection m_smartItems = null;
			private int m_index = -1;
			
			#endregion
		}

		// Enumerate SMartItems without recursion.
		internal class Enumerator : IEnumerator
		{
			#region Construction

			public Enumerator( SmartItemCollection items, Type itemType, bool includeInherit )
			{
				m_smartItems = items;
				m_type = itemType;
				m_inherit = includeInherit;
			}

			#endregion

			#region Public Members

			#region GetEnumerator() Implementation

			/// <summary>
			/// Walks the items the same way as the visible enumerator, but an item qualifies by its
			/// runtime type. IsSubclassOf matches derived classes only, not the type itself, so the
			/// exact match is tested separately.
			/// </summary>
			public bool MoveNext()
			{
				int count = m_smartItems.Count;

				if ( m_index >= count - 1 )
				{
					return false;
				}

				m_index++;

				while ( m_index < count )
				{
					if( ( m_smartItems[ m_index ].GetType() == m_type ) ||
						( m_inherit && m_smartItems[ m_index ].GetType().IsSubclassOf( m_type ) ) )
					{
						return true;
					}

					m_index++;
				}

				return false;
			}

			public void Reset()
			{ 
			  m_index = -1; 
			}

			public object Current
			{ 
			  get 
			  { 
			  	return m_smartItems[ m_index ]; 
			  }
		    }

			#endregion


			#endregion

			#region Private Members

			private SmartItemCollection m_smartItems = null;
			private int m_index = -1;
			private Type m_type = null;
			private bool m_inherit = false;
			
			#endregion
		}

		// Enumerate SmartItems, including the child items (by recursion)
		internal class RecursiveEnumerator : IEnumerator
		{
			#region Construction

			public RecursiveEnumerator( SmartItemCollection items, Type itemType, bool includeInherit )
			{
				m_smartItems = items;
				m_type = itemType;
				m_inherit = includeInherit;
			}

			#endregion

			#region Public Members

			#region GetEnumerator() Implementation

			/// <summary>
			/// Each non-matching item is skipped by calling MoveNext again, so a long run of
			/// non-matching items adds one stack frame per item.
			/// </summary>
			public bool MoveNext()
			{
				SmartControl smartControl = ( m_smartItems == null ) ? null : m_smartItems.SmartControl;
				if( m_smartItems == null || smartControl == null )
				{
					return false;
				}

				// The walk starts at the collection's first item, goes on with GetNextItem through
				// the control's items, nested items included, and ends where it leaves the
				// collection's items and their child items.
				if( null == m_currentSmartItem )
					m_currentSmartItem = ( m_smartItems.Count > 0 ) ? m_smartItems[ 0 ] : null;
				else
					m_currentSmartItem = smartControl.GetNextItem( m_currentSmartItem );
				
				if( null == m_currentSmartItem || !this.IsInCollection( m_currentSmartItem ) )
				{
					return false;
				}

				// An exact type match always qualifies; subtypes qualify only when m_inherit is set.
				if( ( m_currentSmartItem.GetType() == m_type ) ||
					( m_inherit && m_type.IsAssignableFrom( m_currentSmartItem.GetType() ) ) )
				{
					return true;
				}
				
				return MoveNext();
			}

			public void Reset()
			{ 
			  // Clearing the current item makes the next MoveNext restart at the collection's
			  // first item.
			  m_currentSmartItem = null; 
			}

			public object Current
			{ 
			  get 
			  { 
			  	return m_currentSmartItem; 
			  }
		    }

			#endregion


			#endregion

			#region Private Members

			/// <summary>
			/// Returns true when the item or any of its ancestors belongs to this collection. This
			/// keeps nested items but stops the walk once GetNextItem reaches items outside it.
			/// </summary>
			private bool IsInCollection( SmartItem item )
			{
				for( ; item != null; item = item.ParentItem )
				{
					if( item.ContainingCollection == m_smartItems )
						return true;
				}

				return false;
			}

			private SmartItemCollection m_smartItems = null;
			private SmartItem m_currentSmartItem = null;
			private Type m_type = null;
			private bool m_inherit = false;

			#endregion
		}

		#endregion // Enumerators

		#region SmartItemsEnumeratorType Enum

		internal enum EnumeratorType
		{
			VisibleSmartItems,
			SmartItemsFromType,
			SmartItemsFromTypeWithChildItems
		}
		#endregion

		#region Construction

		/// <summary>
		/// Leaves m_smartItems null and m_count at 0, so Count returns 0 and IsEmpty returns true
		/// without building an enumerator.
		/// </summary>
		internal SmartItemList()
		{
			m_smartItems = null;
			m_count = 0;
		}

		internal SmartItemList( SmartItemCollection items, EnumeratorType enumerator )
		{
			m_smartItems = items;
			m_enumeratorType = enumerator;
		}

		#endregion Construction

		#region Internal Properties

		/// <summary>
		/// Used only by the two type modes. Set it, and Type, before enumerating, because each
		/// enumerator copies both values when it is built.
		/// </summary>
		internal bool Inherit
		{
			set
			{
				m_inherit = value;
			}
		}

		internal System.Type Type
		{
			set
			{
				m_type = value;
			}
		}

		internal bool IsEmpty
		{
			get
			{
				// Only one MoveNext is needed rather than a full count, and a null collection
				// counts as empty.
				if ( m_smartItems == null )
					return true;

				IEnumerator e = this.GetEnumerator();
				return ( ! e.MoveNext() );
			}
		}

		#endregion 

		#region Public Members

		#region GetEnumerator() Implementation

		/// <summary>
		/// Every call returns a new enumerator positioned before the first item, so separate loops
		/// do not share a position.
		/// </summary>
		public IEnumerator GetEnumerator()
		{
			switch( m_enumeratorType )
			{
				case EnumeratorType.VisibleSmartItems:
				{
					return new VisibleItemsEnumerator( m_smartItems );
				}

				case EnumeratorType.SmartItemsFromType:
				{
					return new Enumerator( m_smartItems, m_type, m_inherit );
				}

				case EnumeratorType.SmartItemsFromTypeWithChildItems:
				{
					return new RecursiveEnumerator( m_smartItems, m_type, m_inherit );
				}

				// Reached only if m_enumeratorType holds a value outside the three named members.
				default:
					throw new SmartUIInternalException();
			}
		}

		#endregion

		public int Count
		{
			get
			{
				// A value of -1 marks a count not yet computed. The first read enumerates once and
				// stores the result, and later reads return the stored value without enumerating.
				if ( m_count == -1 )
				{
					m_count = 0;
					IEnumerator e = this.GetEnumerator();

					while ( e.MoveNext() )
					{
						m_count++;
					}
				}

				return m_count;
			}
		}

		#endregion


		#region Private Members

		private EnumeratorType m_enumeratorType = EnumeratorType.VisibleSmartItems;
		private SmartItemCollection m_smartItems = null;
		/// <summary>
		/// Stays -1 until Count first computes it; the parameterless constructor sets it to 0
		/// instead.
		/// </summary>
		private int m_count = -1;
		private Type m_type = null;
		private bool m_inherit = false;
		#endregion
	}
}
