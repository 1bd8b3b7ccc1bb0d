// Stand-in for the MYOB AccountRight API SDK (not to be had here): the exceptions the program catches,
// the error entries they carry and the company file description. Written from the program's callers.
using System;
using System.Collections.Generic;

namespace MYOB.AccountRight.SDK
{
    /// <summary>One entry of the "Errors" list that the AccountRight API answers a refused request with.</summary>
    public class Error
    {
        public string Message { get; set; }
        public int? ErrorCode { get; set; }
    }

    /// <summary>The API refused the request as invalid (HTTP 400 with an Errors list).</summary>
    public class ApiValidationException : Exception
    {
        public ApiValidationException(IList<Error> errors)
            : base(errors != null && errors.Count > 0 ? errors[0].Message : "Validation failed")
        {
            Errors = errors ?? new List<Error>();
        }

        public IList<Error> Errors { get; private set; }
    }

    /// <summary>The API could not be reached or answered with an error; InnerException says why.</summary>
    public class ApiCommunicationException : Exception
    {
        public ApiCommunicationException(string message, Exception innerException) : base(message, innerException) { }
    }
}

namespace MYOB.AccountRight.SDK.Contracts
{
    /// <summary>A company file as the API lists it at its root.</summary>
    public class CompanyFile
    {
        public Guid Id { get; set; }
        public string Name { get; set; }
        public string LibraryPath { get; set; }
    }
}
