// Client side of the validation module. The generated handlers create one ClientSideValidator for a value, the
// rule scripts add their checks to it with AddRule, and Validate runs them. The results are kept on the grid or
// editor client object.
function ClientSideValidator(value, errorText) {
    this.value = value;
    this.errorText = errorText || "";
    this.rules = [];
    this.errorImageUrls = {};
    this.isValid = true;
    this.errorMessage = this.errorText;
    this.errorImageUrl = "";
}
ClientSideValidator.prototype.SetErrorImageUrl = function(kind, url) {
    this.errorImageUrls[kind] = url;
};
ClientSideValidator.prototype.AddRule = function(check, message, kind) {
    this.rules.push({ check: check, message: message, kind: kind });
};
ClientSideValidator.prototype.Validate = function() {
    var messages = this.errorText ? [this.errorText] : [];
    this.isValid = true;
    this.errorImageUrl = "";
    for(var i = 0; i < this.rules.length; i++) {
        var rule = this.rules[i];
        if(!rule.check(this.value)) {
            if(this.isValid) {
                this.errorImageUrl = this.errorImageUrls[rule.kind] || "";
            }
            this.isValid = false;
            messages.push(rule.message);
        }
    }
    this.errorMessage = messages.join("\n");
};
ClientSideValidator.prototype.GetIsValid = function() {
    return this.isValid;
};
ClientSideValidator.prototype.GetErrorMessage = function() {
    return this.errorMessage;
};
ClientSideValidator.prototype.GetErrorImageUrl = function() {
    return this.errorImageUrl;
};

function SetCellErrorImage(grid, visibleIndex, columnIndex, cssClass, url) {
    grid.cellErrors = grid.cellErrors || {};
    grid.cellErrors[visibleIndex + ":" + columnIndex] = { cssClass: cssClass, imageUrl: url };
}
function SetEditorErrorImage(s, url) {
    s.errorImageUrl = url;
}
function ApplyValidationCssClass(s, isValid) {
    s.validationCssClass = isValid ? "" : "dxValidationError";
}
