using System;

namespace Xceed.SmartUI
{
  /// <summary>
  /// Thrown when the library reaches a state its own code should never produce.
  /// </summary>
  internal class SmartUIInternalException : Exception
  {
    public SmartUIInternalException()
      : base( "An internal error occurred in Xceed.SmartUI." )
    {
    }

    public SmartUIInternalException( string message )
      : base( message )
    {
    }
  }
}
