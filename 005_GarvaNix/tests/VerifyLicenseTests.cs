/*
 * xUnit tests of GarvaNix.verifyLicense. Each test instance gets its own empty temporary folder,
 * which Dispose deletes with its contents. The tests cover only the refusal paths and assert the
 * exact exception messages.
 */
using System;
using System.Collections.Generic;
using System.IO;
using Xunit;

namespace GarvaNix.Tests
{
    public class VerifyLicenseTests : IDisposable
    {
        /// <summary>
        /// The GUID in the folder name keeps test instances that run in parallel from sharing a
        /// folder.
        /// </summary>
        private readonly string dir = Path.Combine(Path.GetTempPath(), "GarvaNix.Tests." + Guid.NewGuid().ToString("N"));

        public VerifyLicenseTests()
        {
            Directory.CreateDirectory(dir);
        }

        public void Dispose()
        {
            Directory.Delete(dir, true);
        }

        private bool Verify(out Exception exception)
        {
            Dictionary<string, string> license = null;
            exception = null;
            // Both ref arguments start as null, so any exception the assertions read must have
            // been set by verifyLicense.
            return GarvaNix.verifyLicense(dir, "Data Source=unused", "TestApp", ref license, ref exception);
        }

        [Fact]
        public void RefusesAFolderWithoutLicenseFile()
        {
            Exception exception;
            Assert.False(Verify(out exception));
            Assert.Equal("Missing License File!", exception.Message);
        }

        [Fact]
        public void RefusesALicenseFileNotEncodedByTheIssuer()
        {
            // Writes the four values as plain text lines. This file exists but is not in the
            // issuer's encoding, which must give "Incorrect license file!".
            File.WriteAllLines(Path.Combine(dir, "client.lic"), new[] { "TestApp", "user", "LIC-1", "SN-1" });
            Exception exception;
            Assert.False(Verify(out exception));
            Assert.Equal("Incorrect license file!", exception.Message);
        }
    }
}
