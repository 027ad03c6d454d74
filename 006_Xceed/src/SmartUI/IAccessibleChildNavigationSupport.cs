/*
 * Declares one method through which an implementer answers accessibility navigation requests that
 * start from one of its child objects.
 */
namespace Xceed.SmartUI
{
	[System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never )]
	public interface IAccessibleChildNavigationSupport
	{
		System.Windows.Forms.AccessibleObject NavigateTo( 
			System.Windows.Forms.AccessibleObject		referenceChild, 
			System.Windows.Forms.AccessibleNavigation	direction );
	}
}
