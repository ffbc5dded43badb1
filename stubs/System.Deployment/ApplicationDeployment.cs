// Stand-in for ClickOnce (the framework's System.Deployment assembly), which cannot be had here and
// whose Mono copy is empty. This program is never installed by ClickOnce: IsNetworkDeployed is false,
// and CurrentDeployment fails as it does for a program that ClickOnce did not deploy.
namespace System.Deployment.Application
{
    public sealed class ApplicationDeployment
    {
        private ApplicationDeployment()
        {
        }

        public static bool IsNetworkDeployed => false;

        public static ApplicationDeployment CurrentDeployment =>
            throw new InvalidDeploymentException("Application identity is not set.");

        public Version CurrentVersion { get; }

        public string DataDirectory { get; }
    }

    public class InvalidDeploymentException : SystemException
    {
        public InvalidDeploymentException(string message) : base(message)
        {
        }
    }
}
