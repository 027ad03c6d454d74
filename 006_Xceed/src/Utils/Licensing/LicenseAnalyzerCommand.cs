/*
 * Names two license analyzer commands, each pinned to an explicit integer value.
 */
namespace Xceed.Utils.Licensing
{
	internal enum LicenseAnalyzerCommand
	{
		DoNothingCommand = 0,

		StartEvaluation = 1001
	};
}
