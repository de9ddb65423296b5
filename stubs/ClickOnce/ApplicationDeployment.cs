// Stand-in for ClickOnce's System.Deployment.Application (Mono's System.Deployment is empty, and
// ClickOnce can't be had here). A program run here is never network-deployed, so there is no
// current deployment to ask for updates.
namespace System.Deployment.Application
{
    public class InvalidDeploymentException : InvalidOperationException
    {
        public InvalidDeploymentException(string message) : base(message) { }
    }

    public class UpdateCheckInfo
    {
        public bool UpdateAvailable { get; internal set; }
    }

    public class ApplicationDeployment
    {
        private ApplicationDeployment() { }

        public static bool IsNetworkDeployed { get { return false; } }

        public static ApplicationDeployment CurrentDeployment
        {
            get { throw new InvalidDeploymentException("Application identity is not set: the program was not deployed through ClickOnce."); }
        }

        public UpdateCheckInfo CheckForDetailedUpdate() { return new UpdateCheckInfo(); }
    }
}
